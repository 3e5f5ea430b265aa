' A form for scheduling saved listings. The upper grid (XPTable/TableModel1) shows the current
' user's saved items, and the lower grid (XPTable2/TableModel2) shows scheduled listings read from
' the Schedules and ScheduleListings tables. Scheduling a row copies its cells by position, stamps
' them with the time in txtTimeToList, writes one Schedules row and one linked ScheduleListings
' row, and then rebuilds the lower grid from the database. On load the columns are built, the
' grids are filled, the calendar is set to tomorrow and a 30-second timer starts that keeps
' refreshing the lower grid. ListedSQLStr is the shared filter that the Show Listed menu toggles
' and the schedule query appends.
Imports XPTable.Models
Imports XPTable.Editors
Imports XPTable.Renderers
Imports ADODB
Imports eBay.Service.Core.Soap

Public Class frmProScheduleListings
    ''' <summary>
    ''' Appended as-is to the WHERE clause in FillExistingScheduledListings. The default hides
    ''' scheduled rows already marked Listed; an empty string shows every row.
    ''' </summary>
    Dim ListedSQLStr As String = " and Listed=false"
    ''' <summary>
    ''' Each value equals the position of a column added to XPTable in InitializeTable, so
    ''' cSavedItemId is 1 and cDelete is 10. Reordering either side breaks every cell lookup by
    ''' enum.
    ''' </summary>
    Private Enum ColDefs
        cSelect
        cSavedItemId
        cImg
        cTitle
        cListingType
        cQuantity
        cDuration
        cStartPrice
        cReserve
        cPost
        cDelete
    End Enum
    ''' <summary>
    ''' Column positions for XPTable2. The first ten match ColDefs, so AddItemToSchedule copies
    ''' cells 0 to 9 straight across. cScheduleListingId (15) is last and also sizes the row array
    ''' in FillExistingScheduledListings.
    ''' </summary>
    Private Enum ColDefs2
        cSelect
        cSavedItemId
        cImg
        cTitle
        cListingType
        cQuantity
        cDuration
        cStartPrice
        cReserve
        cPost
        cListTime
        cListed
        cListingId
        cScheduleId
        cDelete
        cScheduleListingId
    End Enum

    ''' <summary>
    ''' Builds both column models. It must run before any fill, because rows are built from string
    ''' arrays whose positions map onto these columns in order. Both grids share one header renderer
    ''' instance.
    ''' </summary>
    Private Sub InitializeTable()
        Dim headerRenderer As GradientHeaderRenderer = New GradientHeaderRenderer()
        XPTable.BeginInit()
        ' Column 0 is the selection checkbox; GetNumSelected and the bulk actions read Checked at
        ' index 0.
        XPTable.ColumnModel.Columns.Add(New CheckBoxColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Saved Id", 60, False))
        XPTable.ColumnModel.Columns.Add(New ImageColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Title", 250, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Type", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Qty", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Dur.", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("SP", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Res", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Post", 50, True))
        XPTable.ColumnModel.Columns.Add(New ButtonColumn("Delete", 50, True))
        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        TableModel1.Table.Font = New Font("Tahoma", 7, FontStyle.Regular)
        XPTable.EditStartAction = EditStartAction.CustomKey
        XPTable.HeaderRenderer = headerRenderer
        XPTable.EndInit()

        XPTable2.BeginInit()
        XPTable2.ColumnModel.Columns.Add(New CheckBoxColumn("", 20, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("Saved Id", 60, False))
        XPTable2.ColumnModel.Columns.Add(New ImageColumn("", 20, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("Title", 200, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("Type", 50, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("Qty", 50, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("Dur.", 50, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("SP", 50, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("Res", 50, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("Post", 50, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("List Time", 95, True))
        XPTable2.ColumnModel.Columns.Add(New CheckBoxColumn("Listed", 50, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("ListingId", 80, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("ScheduleId", 60, False))
        XPTable2.ColumnModel.Columns.Add(New ButtonColumn("Del", 30, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("ScheduleListingId", 95, False))
        XPTable2.Font = New Font("Tahoma", 7, FontStyle.Regular)
        TableModel2.Table.BackColor = Color.Azure
        TableModel2.Table.AlternatingRowColor = Color.LightCyan
        TableModel2.Table.ForeColor = Color.Black
        XPTable2.EditStartAction = EditStartAction.CustomKey
        XPTable2.HeaderRenderer = headerRenderer
        TableModel2.RowHeight = 30
        XPTable2.EndInit()
    End Sub

    Private Sub XPTable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles XPTable.MouseDown
        ' The context menu opens only when at least one row is checked. It is rebuilt on every
        ' right-click, so the handlers are attached fresh each time.
        If GetNumSelected() < 1 Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then

            cmsXPTable.Items.Clear()
            cmsXPTable.Items.Add("Add Selected to Schedule", Nothing, AddressOf tsmiAddSelectedToSchedule_Click)
            cmsXPTable.Items.Add(New ToolStripSeparator())
            cmsXPTable.Items.Add("Delete Selected Items", Nothing, AddressOf tsmiDeleteSelected_Click)
            cmsXPTable.Show()
        End If
    End Sub

    ''' <summary>
    ''' Schedules every checked row. ctr counts the checked rows handled so far, so with staggering
    ''' the offsets are 0, P, 2P minutes. For example, a period of 15 with three checked rows gives
    ''' +0, +15 and +30 after txtTimeToList. A non-numeric period stops the loop, and rows already
    ''' scheduled stay in the database.
    ''' </summary>
    Private Sub tsmiAddSelectedToSchedule_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim ctr As Integer = 0
        For i = 0 To XPTable.TableModel.Rows.Count - 1
            If XPTable.TableModel.Item(i, 0).Checked = True Then
                If chkStaggerListings.Checked Then
                    If IsNumeric(txtStaggerListPeriod.Text) Then
                        AddItemToSchedule(i, ctr * CInt(txtStaggerListPeriod.Text))
                    Else
                        MsgBox("Stagger Listing Period must be numeric")
                        txtStaggerListPeriod.Text = "0"
                        txtStaggerListPeriod.Focus()
                        Exit Sub
                    End If
                Else
                    AddItemToSchedule(i)
                End If
                ctr = ctr + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' The index only advances when a row is kept, because DeleteSavedListing removes row i and the
    ''' next row shifts into i. With rows 0 to 2 all checked, i stays 0 for three deletions and the
    ''' loop ends when Rows.Count reaches 0.
    ''' </summary>
    Private Sub tsmiDeleteSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim r As DialogResult
        r = MsgBox2.MsgBoxA("Are you Sure?", MessageBoxButtons.YesNo, "Delete Selected Saved Items")
        If r = Windows.Forms.DialogResult.Yes Then
            Dim i As Integer = 0
            While i < XPTable.TableModel.Rows.Count
                If XPTable.TableModel.Item(i, 0).Checked = True Then
                    DeleteSavedListing(CInt(XPTable.TableModel.Item(i, ColDefs.cSavedItemId).Text), i)
                Else
                    i = i + 1
                End If
            End While
        End If
    End Sub

    ''' <summary>
    ''' Counts checked rows in the upper grid; the right-click handler uses it as a gate.
    ''' </summary>
    Private Function GetNumSelected() As Integer
        Dim i As Integer
        Dim ctr As Integer = 0
        For i = 0 To XPTable.TableModel.Rows.Count - 1
            If XPTable.TableModel.Item(i, 0).Checked = True Then
                ctr = ctr + 1
            End If
        Next
        Return ctr
    End Function

    ''' <summary>
    ''' Loads the current user's saved listings that are not flagged deleted, newest id first, then
    ''' refreshes the scheduled grid. One sTemp array is reused for every row.
    ''' </summary>
    Private Sub FillTable()
        ' Eleven slots (0 to 10), one per ColDefs column.
        Dim sTemp(10) As String
        Dim ctr As Integer = 0

        Dim sSql As String = "Select * from tblSavedListings where intUserID=" & CurrentUserID.ToString & " And bDeleted=false ORDER by intSavedListingId desc"
        XPTable.TableModel.Rows.Clear()
        XPTable.BeginUpdate()
        Dim rsTemp As New ADODB.Recordset
        Dim rsTemp2 As New ADODB.Recordset
        rsTemp.ActiveConnection = cnn
        rsTemp2.ActiveConnection = cnn

        rsTemp.Open(sSql)
        While Not rsTemp.EOF
            sTemp(ColDefs.cSelect) = ""
            sTemp(ColDefs.cSavedItemId) = rsTemp.Fields("intSavedListingId").Value
            sTemp(ColDefs.cImg) = ""
            sTemp(ColDefs.cTitle) = rsTemp.Fields("txtItemTitle").Value
            ' A record with a null listing type is skipped entirely: no row is added and ctr is
            ' not incremented.
            If Not rsTemp.Fields("nvListingType").Value Is DBNull.Value Then
                ' Maps the stored eBay ListingTypeCodeType name to a short label for the Type
                ' column.
                If rsTemp.Fields("nvListingType").Value = ListingTypeCodeType.Chinese.ToString Then
                    sTemp(ColDefs.cListingType) = "Auction"
                ElseIf rsTemp.Fields("nvListingType").Value = ListingTypeCodeType.FixedPriceItem.ToString Then
                    sTemp(ColDefs.cListingType) = "Fixed P"
                ElseIf rsTemp.Fields("nvListingType").Value = ListingTypeCodeType.Dutch.ToString Then
                    sTemp(ColDefs.cListingType) = "Dutch"
                ElseIf rsTemp.Fields("nvListingType").Value = ListingTypeCodeType.StoresFixedPrice.ToString Then
                    sTemp(ColDefs.cListingType) = "Stores FP"
                ElseIf rsTemp.Fields("nvListingType").Value = ListingTypeCodeType.Express.ToString Then
                    sTemp(ColDefs.cListingType) = "Express"
                End If

                sTemp(ColDefs.cQuantity) = rsTemp.Fields("intQuantity").Value
                sTemp(ColDefs.cDuration) = rsTemp.Fields("nvListingDuration").Value
                ' Prices are prefixed with CurrencyCodeString and formatted to two decimals, so
                ' 12.5 shows as the prefix plus 12.50. A null reserve or buy-it-now price shows
                ' the prefix plus "-". The Post column is filled from decBinPrice.
                sTemp(ColDefs.cStartPrice) = CurrencyCodeString & Format(rsTemp.Fields("decStartPrice").Value, "0.00")
                If Not rsTemp.Fields("decReservePrice").Value Is DBNull.Value Then
                    sTemp(ColDefs.cReserve) = CurrencyCodeString & Format(rsTemp.Fields("decReservePrice").Value, "0.00")
                Else
                    sTemp(ColDefs.cReserve) = CurrencyCodeString & "-"
                End If
                If Not rsTemp.Fields("decBinPrice").Value Is DBNull.Value Then
                    sTemp(ColDefs.cPost) = CurrencyCodeString & Format(rsTemp.Fields("decBinPrice").Value, "0.00")
                Else
                    sTemp(ColDefs.cPost) = CurrencyCodeString & "-"
                End If
                sTemp(ColDefs.cDelete) = "Delete"

                Dim lrowTemp As Row = New Row(sTemp)
                TableModel1.RowHeight = 20
                TableModel1.Rows.Add(lrowTemp)
                ctr = ctr + 1
            End If
            rsTemp.MoveNext()
        End While
        rsTemp.Close()


        XPTable.EndUpdate()

        ' Refreshes the lower grid so both grids reflect the database after a reload.
        FillExistingScheduledListings()
    End Sub

    ''' <summary>
    ''' The order matters. Columns must exist before FillTable adds rows, and the calendar is set
    ''' before FillListingTime so txtTimeToList holds a parseable date before any item can be
    ''' scheduled.
    ''' </summary>
    Private Sub frmScheduleListings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
        InitializeTable()
        ' The default schedule date is tomorrow.
        MonthCalendar1.SetDate(DateAdd(DateInterval.Day, 1, Now))
        FillTable()
        FillListingTime()
        InitializeListingWindowCombo()

        '##Timer to constantly updated the list of existing scheduled listings
        tmrUpdateSchedules.Interval = 30000
        ' Each tick rebuilds the lower grid from the database, so Listed flags and ListingIds
        ' change on screen without any user action.
        tmrUpdateSchedules.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills the maximum-delay choices in minutes. "Always List" is non-numeric, so
    ''' AddItemToSchedule stores MaxDelayMins as -1 for it. SelectedIndex 4 selects "120".
    ''' </summary>
    Private Sub InitializeListingWindowCombo()

        cboListingWindow.Items.Clear()
        cboListingWindow.Items.Add("Always List")
        cboListingWindow.Items.Add("30")
        cboListingWindow.Items.Add("60")
        cboListingWindow.Items.Add("90")
        cboListingWindow.Items.Add("120")
        cboListingWindow.Items.Add("150")
        cboListingWindow.Items.Add("180")
        cboListingWindow.Items.Add("240")
        cboListingWindow.Items.Add("300")
        cboListingWindow.SelectedIndex = 4
    End Sub

    Private Sub InitializeShowListedCombo()

        tscboShowListed.Items.Clear()
        tscboShowListed.Items.Add("Do not show Listed")
        tscboShowListed.Items.Add("Show Listed")
        tscboShowListed.Items.Find("Do not show Listed", False)

    End Sub

    ''' <summary>
    ''' Joins the calendar's date with the TimePicker's short time into txtTimeToList, then shows
    ''' how long until that moment. Past times are shown as "Immediate".
    ''' </summary>
    Private Sub FillListingTime()
        Dim sTempDate As String
        Dim dDate As DateTime = TimePicker.Value
        Dim sTempTime As String = dDate.ToShortTimeString
        dDate = MonthCalendar1.SelectionStart
        ' InStr is 1-based, so the position of the first space, used as a length, keeps the date
        ' text up to and including that space. This relies on the culture's default date-time
        ' string putting the date before the first space.
        sTempDate = dDate.ToString.Substring(0, InStr(MonthCalendar1.SelectionStart.ToString, " "))
        sTempDate = sTempDate & " " & sTempTime
        txtTimeToList.Text = sTempDate

        Dim dTempDate As DateTime = CDate(sTempDate)
        ' GetTimeDiffNoEbay is given the UTC form of the local time that was built above.
        Dim sTemp As String = GetTimeDiffNoEbay(dTempDate.ToUniversalTime)
        If sTemp = "Ended" Then
            txtListingIn.Text = "Immediate"
        Else
            txtListingIn.Text = sTemp
        End If
    End Sub

    Private Sub TimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimePicker.ValueChanged
        FillListingTime()
    End Sub

    Private Sub XPTable_dblClick(ByVal sender As Object, ByVal e As EventArgs) Handles XPTable.DoubleClick

    End Sub

    Private Sub btnSingleAddToList_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' A click in the Delete column asks for confirmation, then sets bDeleted on the saved listing
    ''' and removes the grid row. Unlike DeleteSavedListing, it leaves the ListedItems and
    ''' TemplateItems rows in place.
    ''' </summary>
    Private Sub XPTable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles XPTable.Click
        Dim i As Integer = XPTable.FocusedCell.Row
        Dim j As Integer = XPTable.FocusedCell.Column
        ' Guards against clicks with no focused row or on an empty grid.
        If i < 0 Then Exit Sub
        If XPTable.RowCount = 0 Then Exit Sub
        If j = ColDefs.cDelete Then

            Dim r As DialogResult
            r = MsgBox2.MsgBoxA("Are you Sure?", MessageBoxButtons.YesNo, "Delete Saved Item")
            If r = Windows.Forms.DialogResult.Yes Then
                Dim listingid As Integer = CInt(TableModel1.Item(i, ColDefs.cSavedItemId).Text)
                Dim db As New cDatabase
                db.UpdateInit()
                db.UpdateAdd("bDeleted", True)
                db.UpdateOrCreateWrite("tblSavedListings", "intSavedListingId=" & listingid.ToString)

                TableModel1.Rows.RemoveAt(i)

            End If
            ' Focus moves to row 0's image column whether or not the delete was confirmed, so the
            ' focused cell no longer sits in the Delete column.
            Dim cellPos2 As CellPos = New CellPos(0, ColDefs.cImg)
            XPTable.FocusedCell = cellPos2
        End If

    End Sub


    ''' <summary>
    ''' Hard-deletes the dependent ListedItems and TemplateItems rows, soft-deletes the saved
    ''' listing with bDeleted, then removes grid row RowNum. Callers iterating rows must not advance
    ''' their index after calling this.
    ''' </summary>
    Private Sub DeleteSavedListing(ByVal SavedItemId As Integer, ByVal RowNum As Integer)
        cnn.Execute("Delete * from ListedItems where SavedItemId=" & SavedItemId.ToString)
        cnn.Execute("Delete * from TemplateItems where SavedItemId=" & SavedItemId.ToString)
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("bDeleted", True)
        db.UpdateOrCreateWrite("tblSavedListings", "intSavedListingId=" & SavedItemId.ToString)
        TableModel1.Rows.RemoveAt(RowNum)
    End Sub

    ''' <summary>
    ''' Copies the upper row's first ten cells, adds a provisional row to the lower grid, then
    ''' writes a Schedules row and a ScheduleListings row. The final refill replaces the provisional
    ''' row with database data.
    ''' </summary>
    Private Sub AddItemToSchedule(ByVal RowNum As Integer, Optional ByVal Stagger As Integer = 0)
        Dim sTemp(9) As String
        For x = 0 To 9
            sTemp(x) = TableModel1.Item(RowNum, x).Text
        Next

        Dim sTemp2(14) As String
        For x = 0 To 9
            sTemp2(x) = sTemp(x)
        Next
        ' Index 10 is cListTime: txtTimeToList plus Stagger minutes. For example, 10:00 with a
        ' Stagger of 30 gives 10:30.
        sTemp2(10) = DateAdd(DateInterval.Minute, Stagger, CDate(txtTimeToList.Text)).ToString
        sTemp2(ColDefs2.cListed) = ""
        sTemp2(ColDefs2.cListingId) = ""
        sTemp2(ColDefs2.cScheduleId) = ""
        sTemp2(ColDefs2.cDelete) = ""
        Dim lrowTemp As Row = New Row(sTemp2)
        TableModel2.Rows.Add(lrowTemp)

        Dim db As New cDatabase
        Dim x1 As Integer = 0
        db.UpdateInit()
        db.UpdateAdd("UserId", CurrentUserID)
        ' Index 1 holds the saved listing id copied from the upper grid's Saved Id cell.
        db.UpdateAdd("SavedItemId", CLng(sTemp2(1)))
        ' Stored as a UTC string; FillExistingScheduledListings converts it back with ToLocalTime
        ' for display.
        db.UpdateAdd("ListingTime", CDate(sTemp2(ColDefs2.cListTime)).ToUniversalTime.ToString)
        db.UpdateAdd("NumberToList", 1)
        ' The new schedule is created inactive and unpaused, with a count of one listing.
        db.UpdateAdd("Active", False)
        db.UpdateAdd("Paused", False)
        x1 = db.CreateWrite("Schedules", "").RecordsAffected

        ' The ScheduleId is read back through GetLastEntry so the ScheduleListings row can
        ' reference the Schedules row written just above. The two writes must stay in this order.
        Dim ScheduleId As Long = GetLastEntry("Schedules", "ScheduleId")
        db.UpdateInit()
        db.UpdateAdd("ScheduleId", ScheduleId)
        db.UpdateAdd("SavedItemId", CLng(sTemp2(1)))
        db.UpdateAdd("ListingTime", CDate(sTemp2(ColDefs2.cListTime)).ToUniversalTime.ToString)
        db.UpdateAdd("Listed", False)
        db.UpdateAdd("ListingId", "")
        ' A numeric window is stored as minutes; "Always List" is stored as -1.
        If IsNumeric(cboListingWindow.Text) Then
            db.UpdateAdd("MaxDelayMins", CInt(cboListingWindow.Text))
        Else
            db.UpdateAdd("MaxDelayMins", -1)
        End If
        x1 = db.CreateWrite("ScheduleListings", "").RecordsAffected

        FillExistingScheduledListings()

    End Sub

    ''' <summary>
    ''' Rebuilds the lower grid from a three-table join filtered by ListedSQLStr. ctr tracks the
    ''' index of the row just added, so per-cell state that a string array cannot carry (the Listed
    ''' checkbox, the Delete button) is set right after each Add.
    ''' </summary>
    Private Sub FillExistingScheduledListings()
        Dim rsTemp As New ADODB.Recordset
        rsTemp.ActiveConnection = cnn
        rsTemp.CursorType = CursorTypeEnum.adOpenStatic

        Dim sSql As String
        sSql = "Select * from Schedules, ScheduleListings, tblSavedListings where Schedules.ScheduleId=ScheduleListings.ScheduleId and Schedules.SavedItemId=tblSavedListings.intSavedListingId" & ListedSQLStr
        rsTemp.Open(sSql)
        TableModel2.Rows.Clear()

        ' Sized by the last enum value (15), giving 16 slots, one per ColDefs2 column.
        Dim sTemp2(ColDefs2.cScheduleListingId) As String
        Dim ctr As Integer = 0
        XPTable2.BeginUpdate()
        While Not rsTemp.EOF

            sTemp2(ColDefs2.cSelect) = ""
            ' Qualified field names are needed where the join returns columns with the same name
            ' from more than one table.
            sTemp2(ColDefs2.cSavedItemId) = rsTemp.Fields("Schedules.SavedItemId").Value
            sTemp2(ColDefs2.cImg) = ""
            sTemp2(ColDefs2.cTitle) = rsTemp.Fields("txtItemTitle").Value
            If rsTemp.Fields("nvListingType").Value = ListingTypeCodeType.Chinese.ToString Then
                sTemp2(ColDefs2.cListingType) = "Auction"
            ElseIf rsTemp.Fields("nvListingType").Value = ListingTypeCodeType.FixedPriceItem.ToString Then
                sTemp2(ColDefs2.cListingType) = "Fixed P"
            ElseIf rsTemp.Fields("nvListingType").Value = ListingTypeCodeType.Dutch.ToString Then
                sTemp2(ColDefs2.cListingType) = "Dutch"
            ElseIf rsTemp.Fields("nvListingType").Value = ListingTypeCodeType.StoresFixedPrice.ToString Then
                sTemp2(ColDefs2.cListingType) = "Stores FP"
            ElseIf rsTemp.Fields("nvListingType").Value = ListingTypeCodeType.Express.ToString Then
                sTemp2(ColDefs2.cListingType) = "Express"
            End If

            sTemp2(ColDefs2.cQuantity) = rsTemp.Fields("intQuantity").Value
            sTemp2(ColDefs2.cDuration) = rsTemp.Fields("nvListingDuration").Value
            sTemp2(ColDefs2.cStartPrice) = CurrencyCodeString & Format(rsTemp.Fields("decStartPrice").Value, "0.00")


            If Not rsTemp.Fields("decReservePrice").Value Is DBNull.Value Then
                sTemp2(ColDefs2.cReserve) = CurrencyCodeString & Format(rsTemp.Fields("decReservePrice").Value, "0.00")
            Else
                sTemp2(ColDefs2.cReserve) = CurrencyCodeString & "-"
            End If

            If Not rsTemp.Fields("decBinPrice").Value Is DBNull.Value Then
                sTemp2(ColDefs2.cPost) = CurrencyCodeString & Format(rsTemp.Fields("decBinPrice").Value, "0.00")
            Else
                sTemp2(ColDefs2.cPost) = CurrencyCodeString & "-"
            End If

            ' Turns the stored UTC time back into local time, matching the conversion in
            ' AddItemToSchedule.
            Dim dt1 As DateTime = CDate(rsTemp.Fields("ScheduleListings.ListingTime").Value.ToString)
            dt1 = dt1.ToLocalTime
            sTemp2(ColDefs2.cListTime) = dt1.ToShortDateString & " " & dt1.ToShortTimeString

            sTemp2(ColDefs2.cListed) = ""
            If Not rsTemp.Fields("ListingId").Value Is DBNull.Value Then
                sTemp2(ColDefs2.cListingId) = rsTemp.Fields("ListingId").Value.ToString
            Else
                sTemp2(ColDefs2.cListingId) = ""
            End If

            sTemp2(ColDefs2.cScheduleId) = rsTemp.Fields("Schedules.ScheduleId").Value.ToString
            sTemp2(ColDefs2.cDelete) = "Del"
            sTemp2(ColDefs2.cScheduleListingId) = rsTemp.Fields("ScheduleListingId").Value.ToString
            Dim lrowTemp As Row = New Row(sTemp2)
            TableModel2.RowHeight = 20
            TableModel2.Rows.Add(lrowTemp)
            ' The Listed checkbox is set from the boolean field after the row exists.
            TableModel2.Item(ctr, ColDefs2.cListed).Checked = rsTemp.Fields("Listed").Value
            ' Delete stays enabled only while no ListingId is recorded. Once a listing id appears,
            ' the button is blanked and disabled, and XPTable2_Click checks that Enabled flag
            ' before deleting.
            If sTemp2(ColDefs2.cListingId) = "" Then
                TableModel2.Item(ctr, ColDefs2.cDelete).Text = "Del"
                TableModel2.Item(ctr, ColDefs2.cDelete).Enabled = True
            Else
                TableModel2.Item(ctr, ColDefs2.cDelete).Text = ""
                TableModel2.Item(ctr, ColDefs2.cDelete).Enabled = False
            End If

            ctr = ctr + 1
            rsTemp.MoveNext()
        End While
        XPTable2.EndUpdate()
        rsTemp.Close()

    End Sub

    ''' <summary>
    ''' Fires every 30 seconds (set in the Load handler) and reloads the scheduled grid.
    ''' </summary>
    Private Sub tmrUpdateSchedules_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdateSchedules.Tick
        FillExistingScheduledListings()
    End Sub

    ''' <summary>
    ''' For an enabled Delete cell, removes the ScheduleListings row and then its Schedules row,
    ''' using the ids held in that grid row, and refreshes the grid.
    ''' </summary>
    Private Sub XPTable2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XPTable2.Click
        Dim i As Integer = XPTable2.FocusedCell.Row
        Dim j As Integer = XPTable2.FocusedCell.Column
        Dim lSchedId, lScheduleListingId As Long
        If j = ColDefs2.cDelete Then
            If TableModel2.Item(i, j).Enabled = True Then
                lScheduleListingId = CLng(TableModel2.Item(i, ColDefs2.cScheduleListingId).Text)
                lSchedId = CLng(TableModel2.Item(i, ColDefs2.cScheduleId).Text)
                cnn.Execute("DELETE * from ScheduleListings where ScheduleListingId=" & lScheduleListingId.ToString)
                cnn.Execute("DELETE * from Schedules where ScheduleId=" & lSchedId.ToString)
                FillExistingScheduledListings()
            End If
        End If
    End Sub


    ''' <summary>
    ''' The stagger period controls are usable only while staggering is on.
    ''' </summary>
    Private Sub chkStaggerListings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStaggerListings.CheckedChanged
        lblStaggerListingsPeriod.Enabled = chkStaggerListings.Checked
        txtStaggerListPeriod.Enabled = chkStaggerListings.Checked
        If chkStaggerListings.Checked Then
            txtStaggerListPeriod.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A date change recomputes txtTimeToList and the countdown, as a time change does.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        FillListingTime()
    End Sub

    ''' <summary>
    ''' Runs on CheckedChanged. Checked clears the filter so listed rows appear too; unchecked
    ''' restores the Listed=false filter. Either way the grid reloads.
    ''' </summary>
    Private Sub tsmiShowListed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiShowListed.CheckedChanged
        If tsmiShowListed.Checked Then
            ListedSQLStr = ""
        Else
            ListedSQLStr = " and Listed=false"
        End If
        FillExistingScheduledListings()
    End Sub

    ''' <summary>
    ''' The toolbar button reuses the context-menu handler, but without the at-least-one-selected
    ''' check made on right-click.
    ''' </summary>
    Private Sub tsbAddSelectedToSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAddSelectedToSchedule.Click
        tsmiAddSelectedToSchedule_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Reuses the context-menu delete, including its confirmation prompt.
    ''' </summary>
    Private Sub tsbDeleteSelectedSavedItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDeleteSelectedSavedItems.Click
        tsmiDeleteSelected_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the log viewer modally and disposes of it once it closes.
    ''' </summary>
    Private Sub btnViewLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewLog.Click
        Dim f As New frmViewLog
        f.ShowDialog()
        f.Dispose()
    End Sub
End Class
