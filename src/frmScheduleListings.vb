' Lets the current user pick saved listings and schedule them for a chosen local date and time.
' Saved items load into the top table (TableModel1), and a click copies the chosen row into a
' one-row preview table (TableModel3). The add button writes a Schedules row plus a linked
' ScheduleListings row, storing the time in UTC, then rebuilds the schedule table (TableModel2)
' from the database. That table is also rebuilt every 30 seconds, and whenever the "already
' listed" checkbox swaps the SQL filter kept in ListedSQLStr. Delete actions run SQL directly on
' the shared connection cnn.
Imports XPTable.Models
Imports XPTable.Renderers
Imports XPTable.Editors
Imports XPTable.Events
Imports XPTable.Sorting
Imports XPTable.Win32

Public Class frmScheduleListings
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' SQL fragment appended verbatim to the schedule query in FillExistingScheduledListings; the
    ''' default hides schedules already listed, and chkShowAlreadyListed sets it to an empty string
    ''' to show every schedule.
    ''' </summary>
    Private ListedSQLStr As String = " and Listed=false"

    ''' <summary>
    ''' Builds the columns of all three tables, which share one header renderer. Column positions
    ''' here are the indices the handlers rely on: top table column 8 is the Delete button; schedule
    ''' table column 9 is the Listed checkbox, 11 the ScheduleId, 12 the Del button and 13 the
    ''' ScheduleListingId.
    ''' </summary>
    Private Sub InitializeTable()
        Dim headerRend As New GradientHeaderRenderer
        XPTable.BeginInit()

        XPTable.ColumnModel.Columns.Add(New TextColumn("Saved Id", 60, True))
        XPTable.ColumnModel.Columns.Add(New ImageColumn("Template", 24, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Title", 290, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Auction/BIN", 85, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Duration", 60, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Start Pr.", 60, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Reserve", 60, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Postage", 60, True))
        XPTable.ColumnModel.Columns.Add(New ButtonColumn("Delete", 96, True))

        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black

        XPTable.HeaderRenderer = headerRend
        XPTable.EndInit()

        XPTable2.BeginInit()

        XPTable2.ColumnModel.Columns.Add(New TextColumn("Saved Id", 40, True))
        XPTable2.ColumnModel.Columns.Add(New ImageColumn("Template", 24, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("Title", 200, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("Auction/BIN", 85, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("Dur", 30, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("Start Pr.", 60, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("Reserve", 60, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("Postage", 60, True))

        XPTable2.ColumnModel.Columns.Add(New TextColumn("List Time", 95, True))
        XPTable2.ColumnModel.Columns.Add(New CheckBoxColumn("Listed", 50, True))
        XPTable2.ColumnModel.Columns.Add(New TextColumn("ListingId", 80, True))
        ' Created with False, so it is not shown; XPTable2_Click reads the schedule id to delete
        ' from this cell.
        XPTable2.ColumnModel.Columns.Add(New TextColumn("ScheduleId", 60, False))
        XPTable2.ColumnModel.Columns.Add(New ButtonColumn("Del", 30, True))
        ' Also not shown; holds the ScheduleListings key that XPTable2_Click deletes by.
        XPTable2.ColumnModel.Columns.Add(New TextColumn("ScheduleListingId", 95, False))

        XPTable2.Font = New Font("Tahoma", 7, FontStyle.Regular, GraphicsUnit.Point)

        TableModel2.Table.BackColor = Color.Azure
        TableModel2.Table.AlternatingRowColor = Color.LightCyan
        TableModel2.Table.ForeColor = Color.Black

        XPTable2.HeaderRenderer = headerRend
        TableModel2.RowHeight = 30
        XPTable2.EndInit()

        XPTable3.BeginInit()

        XPTable3.ColumnModel.Columns.Add(New TextColumn("Saved Id", 40, True))
        XPTable3.ColumnModel.Columns.Add(New ImageColumn("Template", 24, True))
        XPTable3.ColumnModel.Columns.Add(New TextColumn("Title", 300, True))
        XPTable3.ColumnModel.Columns.Add(New TextColumn("Auction/BIN", 85, True))
        XPTable3.ColumnModel.Columns.Add(New TextColumn("Duration", 60, True))
        XPTable3.ColumnModel.Columns.Add(New TextColumn("Start Pr.", 60, True))
        XPTable3.ColumnModel.Columns.Add(New TextColumn("Reserve", 60, True))
        XPTable3.ColumnModel.Columns.Add(New TextColumn("Postage", 60, True))

        TableModel3.Table.BackColor = Color.Azure
        TableModel3.Table.AlternatingRowColor = Color.LightCyan
        TableModel3.Table.ForeColor = Color.Black

        XPTable3.HeaderRenderer = headerRend
        XPTable3.EndInit()
    End Sub

    ''' <summary>
    ''' Loads the current user's saved items that have a ListingType, newest UpdateTime first. It
    ''' then refreshes the schedule table, so callers get both tables rebuilt.
    ''' </summary>
    Private Sub FillTable()
        Dim RowValues(9) As String
        Dim RowToDelete As Integer
        ' Index of the row just added, used to set its template image; it matches because the rows
        ' are cleared before the loop.
        Dim cntr As Integer = 0

        Dim SQLStr As String = "Select * from SavedItems,tblSavedListings where tblSavedListings.intSavedListingId=SavedItems.SavedId AND UserID=" & CurrentUserID.ToString & " AND ListingType IS NOT NULL ORDER by UpdateTime desc, SavedItemId desc"
        XPTable.TableModel.Rows.Clear()
        XPTable.BeginUpdate()

        Dim rec As New ADODB.Recordset
        Dim sum As New ADODB.Recordset
        Dim NumRows As Integer

        rec.ActiveConnection = cnn
        sum.ActiveConnection = cnn

        rec.Open(SQLStr)

        While Not rec.EOF
            RowValues(0) = rec.Fields("SavedItemID").Value
            RowValues(1) = ""
            RowValues(2) = rec.Fields("ItemTitle").Value
            ' Any other ListingType leaves slot 3 holding the previous record's text, because
            ' RowValues is reused across iterations.
            If rec.Fields("ListingType").Value = "Chinese" Then
                RowValues(3) = "Auction"
            ElseIf rec.Fields("ListingType").Value = "FixedPriceItem" Then
                RowValues(3) = "Fixed Price"
            End If

            RowValues(4) = rec.Fields("Duration").Value
            ' Amounts are prefixed with CurrencyCodeString and given two decimals, so a stored 5
            ' shows as the currency string followed by 5.00.
            RowValues(5) = CurrencyCodeString & Format(rec.Fields("StartingPrice").Value, "0.00")
            RowValues(6) = CurrencyCodeString & Format(rec.Fields("ReservePrice").Value, "0.00")
            RowValues(7) = CurrencyCodeString & Format(rec.Fields("PostageCost1").Value, "0.00")
            RowValues(8) = "Delete"

            Dim row As New Row(RowValues)
            TableModel1.RowHeight = 20
            TableModel1.Rows.Add(row)
            ' TemplateType 1 gets the multiple-items icon, 2 the multiple-pictures icon, and any
            ' other value the free-edit icon.
            If rec.Fields("TemplateType").Value = 1 Then
                TableModel1(cntr, 1).Image = My.Resources.MultipleItemsIcon_24x24
            ElseIf rec.Fields("TemplateType").Value = 2 Then
                TableModel1(cntr, 1).Image = My.Resources.MultiplePicturesIcon_24x24
            Else
                TableModel1(cntr, 1).Image = My.Resources.FreeEditIcon_24x24
            End If
            cntr = cntr + 1
            rec.MoveNext()
        End While
        rec.Close()

        XPTable.EndUpdate()

        FillExistingScheduledListings()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Columns must exist before FillTable adds rows. The calendar starts on tomorrow, and the
    ''' listing time text is derived from it before the 30-second refresh timer starts.
    ''' </summary>
    Private Sub frmScheduleListings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
        InitializeTable()
        MonthCalendar1.SetDate(DateAdd(DateInterval.Day, 1, Now))
        FillTable()
        FillListingTime()
        tmrUpdateSchedules.Interval = 30000
        tmrUpdateSchedules.Enabled = True
    End Sub

    Private Sub MonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        FillListingTime()
    End Sub

    ''' <summary>
    ''' Keeps the calendar date's text up to and including its first space (InStr is 1-based, so the
    ''' length equals the space's position), then appends the picker's short time. If the space is
    ''' at position 11, the first 11 characters are kept. The text is parsed back with CDate, and
    ''' its UTC value goes to GetTimeDiffNoEbay.
    ''' </summary>
    Private Sub FillListingTime()
        Dim TimeString = TimePicker.Value.ToShortTimeString
        Dim DateStr As String
        DateStr = MonthCalendar1.SelectionStart.ToString.Substring(0, InStr(MonthCalendar1.SelectionStart.ToString, " "))
        DateStr = DateStr & " " & TimeString
        txtTimeToList.Text = DateStr
        Dim dat As Date = CDate(DateStr)
        Dim tmStr As String = GetTimeDiffNoEbay(dat.ToUniversalTime)
        ' A time already in the past comes back as "Ended", which is shown to the user as an
        ' immediate listing.
        If tmStr = "Ended" Then
            txtListingIn.Text = "Immediate"
        Else
            txtListingIn.Text = tmStr
        End If
    End Sub

    Private Sub TimePicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimePicker.ValueChanged
        FillListingTime()
    End Sub

    ''' <summary>
    ''' Same copy as the non-delete path of XPTable_Click: columns 0–7 of the focused row, text and
    ''' template image, become the single row of the preview table.
    ''' </summary>
    Private Sub XPTable_dblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles XPTable.DoubleClick
        Dim row As Integer
        Dim RowValues(8) As String
        Dim Col As Integer
        Dim FocusedCell As CellPos = XPTable.FocusedCell
        If FocusedCell.Row < 0 Then Exit Sub

        TableModel3.Rows.Clear()
        Dim ItemTitle As String
        For Col = 0 To 7
            RowValues(Col) = TableModel1(FocusedCell.Row, Col).Text
        Next
        Dim SelectedRow As New Row(RowValues)
        TableModel3.Rows.Add(SelectedRow)
        For Col = 0 To 7
            If TableModel1(FocusedCell.Row, Col).Image IsNot Nothing Then
                TableModel3(TableModel3.Rows.Count - 1, Col).Image = TableModel1(XPTable.FocusedCell.Row, Col).Image
            End If
        Next Col
    End Sub

    ''' <summary>
    ''' Schedules the item in the preview table at the time shown in txtTimeToList.
    ''' </summary>
    Private Sub btnSingleAddToList_Click(sender As System.Object, e As System.EventArgs) Handles btnSingleAddToList.Click
        If TableModel3.Rows.Count = 0 Then Exit Sub
        Dim col As Integer
        Dim RowValues(12) As String
        For col = 0 To 8
            RowValues(col) = TableModel3(TableModel3.Rows.Count - 1, col).Text
        Next
        ' Slot 8 is the List Time column of the schedule table, so the chosen time replaces what
        ' the copy loop put there.
        RowValues(8) = txtTimeToList.Text
        RowValues(9) = ""
        RowValues(10) = ""
        RowValues(11) = ""
        RowValues(12) = ""
        Dim SelectedRow As New Row(RowValues)
        ' This row is only temporary; FillExistingScheduledListings at the end clears the table
        ' and reloads it from the database.
        TableModel2.Rows.Add(SelectedRow)
        For col = 0 To 7
            If TableModel3(TableModel3.Rows.Count - 1, col).Image IsNot Nothing Then
                TableModel2(TableModel2.Rows.Count - 1, col).Image = TableModel3(TableModel3.Rows.Count - 1, col).Image
            End If
        Next

        Dim sql As String
        Dim rc As Integer
        Dim db As New cDatabase
        rc = 0
        db.UpdateInit()
        db.UpdateAdd("UserId", CurrentUserID)
        db.UpdateAdd("SavedItemId", CLng(RowValues(0)))
        ' The user's local time is stored in UTC; FillExistingScheduledListings converts it back
        ' with ToLocalTime for display.
        db.UpdateAdd("ListingTime", CDate(RowValues(8)).ToUniversalTime.ToString)
        db.UpdateAdd("NumberToList", 1)
        db.UpdateAdd("Active", False)
        db.UpdateAdd("Paused", False)
        rc = db.CreateWrite("Schedules", "").RecordsAffected
        ' The Schedules row has to be written before this call, because GetLastEntry's result
        ' becomes the ScheduleId of the ScheduleListings row. FillExistingScheduledListings joins
        ' the two tables on that id.
        Dim SchId As Long = GetLastEntry("Schedules", "ScheduleId")

        db.UpdateInit()
        db.UpdateAdd("ScheduleId", SchId)
        db.UpdateAdd("SavedItemId", CLng(RowValues(0)))
        db.UpdateAdd("ListingTime", CDate(RowValues(8)).ToUniversalTime.ToString)
        ' New entries start unlisted with an empty ListingId, which keeps their Del cell enabled
        ' after the reload.
        db.UpdateAdd("Listed", False)
        db.UpdateAdd("ListingId", "")
        rc = db.CreateWrite("ScheduleListings", "").RecordsAffected
        FillExistingScheduledListings()
    End Sub

    ''' <summary>
    ''' Removes the row from the display only; no database row is touched, so the next refresh
    ''' brings it back.
    ''' </summary>
    Private Sub btnSingleRemoveFromList_Click(sender As System.Object, e As System.EventArgs) Handles btnSingleRemoveFromList.Click
        If XPTable2.FocusedCell.Row < 0 Then Exit Sub
        TableModel2.Rows.RemoveAt(XPTable2.FocusedCell.Row)
    End Sub

    ''' <summary>
    ''' A click on column 8 deletes the saved item after confirmation. A click on any other column
    ''' loads the row into the preview table.
    ''' </summary>
    Private Sub XPTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XPTable.Click
        Dim col As Integer
        Dim row As Integer
        Dim RowValues(8) As String
        row = XPTable.FocusedCell.Row
        col = XPTable.FocusedCell.Column
        If row < 0 Then Exit Sub
        If XPTable.RowCount = 0 Then Exit Sub

        If col = 8 Then
            Dim rtn As DialogResult = MsgBox2.MsgBoxA("Are you Sure?", MessageBoxButtons.YesNo, "Delete Saved Item")
            If rtn = DialogResult.Yes Then
                Dim SavedId As Integer = CInt(TableModel1(row, 0).Text)
                ' Deletes by the id shown in column 0, then drops the row and clears the preview
                ' so it cannot hold the deleted item.
                cnn.Execute("Delete * from SavedItems where SavedId=" & SavedId.ToString)
                TableModel1.Rows.RemoveAt(row)
                TableModel3.Rows.Clear()
            End If
            ' Focus is moved to row 0 afterwards, whether or not the delete was confirmed.
            Dim FocusedCell As CellPos = New CellPos(0, 1)
            XPTable.FocusedCell = FocusedCell
            Exit Sub
        End If

        TableModel3.Rows.Clear()
        Dim ItemTitle As String
        For col = 0 To 7
            RowValues(col) = TableModel1(XPTable.FocusedCell.Row, col).Text
        Next
        Dim SelectedRow As New Row(RowValues)
        TableModel3.Rows.Add(SelectedRow)
        For col = 0 To 7
            If TableModel1(XPTable.FocusedCell.Row, col).Image IsNot Nothing Then
                TableModel3(TableModel3.Rows.Count - 1, col).Image = TableModel1(XPTable.FocusedCell.Row, col).Image
            End If
        Next col
    End Sub

    ''' <summary>
    ''' Rebuilds the schedule table from Schedules joined to ScheduleListings and tblSavedListings,
    ''' filtered by ListedSQLStr. It is called on load, after each add or delete, on every timer
    ''' tick and when the checkbox changes.
    ''' </summary>
    Private Sub FillExistingScheduledListings()
        Dim rst As ADODB.Recordset
        rst = New ADODB.Recordset
        rst.ActiveConnection = cnn
        ' A static cursor is requested for the whole read.
        rst.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Dim SQL As String
        SQL = "Select * from Schedules, ScheduleListings, tblSavedListings where Schedules.ScheduleId=ScheduleListings.ScheduleId and Schedules.SavedItemId=tblSavedListings.intSavedListingId" & ListedSQLStr
        rst.Open(SQL)
        TableModel2.Rows.Clear()
        Dim RowValues(14) As String
        Dim row As Integer = 0
        XPTable2.BeginUpdate()
        While Not rst.EOF
            ' Field names are qualified because the joined tables share column names such as
            ' SavedItemId, ScheduleId and ListingTime.
            RowValues(0) = rst.Fields("Schedules.SavedItemId").Value
            RowValues(1) = ""
            RowValues(2) = rst.Fields("ItemTitle").Value
            If rst.Fields("ListingType").Value = "Chinese" Then
                RowValues(3) = "Auction"
            ElseIf rst.Fields("ListingType").Value = "FixedPriceItem" Then
                RowValues(3) = "Fixed Price"
            End If

            RowValues(4) = rst.Fields("Duration").Value
            RowValues(5) = CurrencyCodeString & Format(rst.Fields("StartingPrice").Value, "0.00")
            RowValues(6) = CurrencyCodeString & Format(rst.Fields("ReservePrice").Value, "0.00")
            RowValues(7) = CurrencyCodeString & Format(rst.Fields("PostageCost1").Value, "0.00")

            ' ListingTime is stored in UTC and shown as the user's local short date and time.
            Dim tmpDate As Date = CDate(rst.Fields("ScheduleListings.ListingTime").Value.ToString)
            tmpDate = tmpDate.ToLocalTime
            RowValues(8) = tmpDate.ToShortDateString & " " & tmpDate.ToShortTimeString
            RowValues(9) = "" 'Listed

            If rst.Fields("ListingId").Value IsNot DBNull.Value Then
                RowValues(10) = rst.Fields("ListingId").Value.ToString 'ListingId
            Else
                RowValues(10) = ""
            End If

            RowValues(11) = rst.Fields("Schedules.ScheduleId").Value.ToString 'ScheduleId
            RowValues(12) = "" 'Del
            RowValues(13) = rst.Fields("ScheduleListingId").Value.ToString 'ScheduleListingId


            Dim row1 As New Row(RowValues)
            TableModel2.RowHeight = 20
            TableModel2.Rows.Add(row1)
            If rst.Fields("TemplateType").Value = 1 Then
                TableModel2(row, 1).Image = My.Resources.MultipleItemsIcon_24x24
            ElseIf rst.Fields("TemplateType").Value = 2 Then
                TableModel2(row, 1).Image = My.Resources.MultiplePicturesIcon_24x24
            Else
                TableModel2(row, 1).Image = My.Resources.FreeEditIcon_24x24
            End If

            TableModel2(row, 12).Image = My.Resources.DeleteIcon_96x24
            ' The Listed database value drives the checkbox in column 9, while the cell text stays
            ' empty.
            TableModel2(row, 9).Checked = rst.Fields("Listed").Value
            ' The Del cell is enabled only while no ListingId has been recorded. XPTable2_Click
            ' checks this, so scheduled entries that already have a listing cannot be deleted
            ' here.
            If RowValues(10) = "" Then
                TableModel2(row, 12).Text = "Del"
                TableModel2(row, 12).Enabled = True
            Else
                TableModel2(row, 12).Text = ""
                TableModel2(row, 12).Enabled = False
            End If


            row += 1
            rst.MoveNext()
        End While
        XPTable2.EndUpdate()

        rst.Close()
    End Sub

    ''' <summary>
    ''' Reloads every 30 seconds (interval set on load), picking up Listed and ListingId changes
    ''' written to the database elsewhere.
    ''' </summary>
    Private Sub tmrUpdateSchedules_Tick(sender As System.Object, e As System.EventArgs) Handles tmrUpdateSchedules.Tick
        FillExistingScheduledListings()
    End Sub

    Private Sub chkShowAlreadyListed_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShowAlreadyListed.CheckedChanged
        If chkShowAlreadyListed.Checked Then
            ListedSQLStr = ""
        Else
            ListedSQLStr = " and Listed=false"
        End If
        FillExistingScheduledListings()
    End Sub

    ''' <summary>
    ''' Deletes an unlisted schedule using the ids in the hidden columns 13 and 11. The
    ''' ScheduleListings row goes first, then its parent Schedules row, and the table is reloaded.
    ''' </summary>
    Private Sub XPTable2_Click(sender As System.Object, e As System.EventArgs) Handles XPTable2.Click
        Dim row As Integer = XPTable2.FocusedCell.Row
        Dim col As Integer = XPTable2.FocusedCell.Column
        If col = 12 Then 'Delete link
            If TableModel2(row, col).Enabled = True Then 'This cell only enabled until listed
                Dim SldId As Long = CLng(TableModel2(row, 13).Text)
                Dim SchId As Long = CLng(TableModel2(row, 11).Text)
                cnn.Execute("DELETE * from ScheduleListings where ScheduleListingId=" & SldId.ToString)
                cnn.Execute("DELETE * from Schedules where ScheduleId=" & SchId.ToString)
                FillExistingScheduledListings()
            End If
        End If
    End Sub

    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
