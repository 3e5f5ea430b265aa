' Shows visit statistics for the current user's listings, either as a table of visits or as a bar
' chart counted by hour of day or by weekday. SetupSQLString builds a query from whichever filter
' radio button is checked and stores it in the shared strSQL field. LoadTable and the two graph
' fill routines each call it first, then read the result over the shared connection cnn. The
' toolbar switches between table and chart, and Refresh downloads new stats into the database
' before reloading the combos and redrawing. Setting the form's Text to "Initialize" reloads the
' combos.
Option Strict Off
Option Explicit On
Imports XPTable.Models
Imports XPTable.Renderers
Imports System.Threading

Public Class frmProStats
    Public Context As eBay.Service.Core.Sdk.ApiContext = cContext.Context
    Private Enum DisplayTypeType
        AllItems
        CurrentlySelling
        SpecificItem
        SearchItem
    End Enum

    ''' <summary>
    ''' Chooses which fill routine DisplayGraph runs; any other value makes DisplayGraph draw
    ''' nothing.
    ''' </summary>
    Private Enum GraphDisplayType
        TimeOfDay = 1
        DayOfWeek = 2
    End Enum

    ''' <summary>
    ''' Holds the most recently built query; every reader calls SetupSQLString just before opening
    ''' it, so it never carries a stale filter.
    ''' </summary>
    Private strSQL As String = ""
    Private strSQLEnd As String = ""
    Private MaxEntries As Integer = 100
    Private DisplayType As DisplayTypeType
    ''' <summary>
    ''' Defaults to DayOfWeek, so the form opens on the weekday chart.
    ''' </summary>
    Private GraphDisplay As GraphDisplayType = GraphDisplayType.DayOfWeek

    ''' <summary>
    ''' Columns must exist before any row is added, so the table is set up before the first chart is
    ''' drawn. The item and sold-period combos are not filled here; RedoTable fills them.
    ''' </summary>
    Private Sub FormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim rend As New GradientHeaderRenderer
        Me.XPTable.HeaderRenderer = rend

        InitializeTable()

        DisplayType = DisplayTypeType.CurrentlySelling

        Zed1.Dock = DockStyle.Fill

        DisplayGraph()
    End Sub

    Private Sub LoadCategoriesCombo()

    End Sub

    ''' <summary>
    ''' Fills the item filter with one entry per distinct item that has stats for the current user,
    ''' titled from cItemInfo.GetItemInfo. Items whose lookup gives an empty title are left out.
    ''' Each distinct item costs one lookup.
    ''' </summary>
    Private Sub LoadItemsCombo()

        cboItem.Items.Clear()
        Dim SQL As String = "Select Distinct ItemId from SplashTrackerStats where UserId=" & CurrentUserID
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        rs.Open(SQL)

        ' The itemdata 0 becomes "0" when SetupSQLString reads it as a string, and that value
        ' means no item filter.
        cboItem.Items.Add(New ComboListBox("All Items", 0))
        Do While rs.EOF = False
            If rs("ItemId").Value IsNot DBNull.Value Then
                If rs("ItemId").Value <> "" Then
                    Dim strItemId As String = rs("ItemId").Value
                    ' The context is assigned before every lookup, so GetItemInfo always sees the
                    ' current API context.
                    cItemInfo.Context = cContext.Context
                    Dim ItemInfo As cItemInfo.ItemType = cItemInfo.GetItemInfo(strItemId)
                    Dim strItemTitle As String = ItemInfo.iTitle
                    If strItemTitle <> "" Then
                        cboItem.Items.Add(New ComboListBox(strItemTitle, strItemId))
                    End If
                End If
            End If
            rs.MoveNext()
        Loop
        rs.Close()

        ' Selects "All Items", so a fresh load starts unfiltered.
        cboItem.SelectedIndex = 0

    End Sub

    Private Sub LoadSoldDurationCombo()
        cboSoldPeriod.Items.Clear()
        cboSoldPeriod.Items.Add(New ComboListBox("Last 30 days", 30))
        cboSoldPeriod.Items.Add(New ComboListBox("Last 60 days", 60))
        cboSoldPeriod.Items.Add(New ComboListBox("Last 90 days", 90))
        cboSoldPeriod.Items.Add(New ComboListBox("All Time", 0))
        ' Index 0 makes 30 days the default period.
        cboSoldPeriod.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Defines nine columns whose order must match indices 0 to 8 of the values array in
    ''' AddToTable. Adding or moving a column means changing both places.
    ''' </summary>
    Private Sub InitializeTable()

        XPTable.BeginInit()

        XPTable.ColumnModel.Columns.Add(New TextColumn("Visit", 40, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("ItemID", 60, False))

        XPTable.ColumnModel.Columns.Add(New TextColumn("Date", 70, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Time", 40, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Loc", 40, True))

        XPTable.ColumnModel.Columns.Add(New TextColumn("Title", 220, False))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Referrer", 220, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("SearchTerms", 220, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("SortOrder", 80, True))

        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        ' A row height of 10 suits the 7-point font set below; larger fonts would be clipped.
        TableModel1.RowHeight = 10
        XPTable.Font = New Font("Tahoma", 7, FontStyle.Regular)
        XPTable.EditStartAction = Global.XPTable.Editors.EditStartAction.SingleClickOnSelectedCell

        XPTable.EndInit()

    End Sub

    ''' <summary>
    ''' Fills the local database from the server; the table and charts read only from that database,
    ''' so this must run before they are redrawn.
    ''' </summary>
    Private Sub GetStatsFromServer()
        Dim ss As New cSplashTracker

        ss.DownloadStatsIntoDB()

    End Sub

    ''' <summary>
    ''' Copies each row of the current query into a SplashTrackerType and adds it to the table. Null
    ''' columns are skipped, so those properties keep their defaults. Id is read without a null
    ''' check. Rows are added between BeginUpdate and EndUpdate so the table repaints once.
    ''' </summary>
    Private Sub LoadTable()


        Cursor = Cursors.WaitCursor

        Dim rs As New ADODB.Recordset
        rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        rs.ActiveConnection = cnn

        SetupSQLString()
        rs.Open(strSQL)

        XPTable.TableModel.Rows.Clear()
        XPTable.BeginUpdate()

        Do While rs.EOF = False

            Dim ss As New DalriRa.DalriRaWS.SplashTrackerType
            ss.Id = rs("Id").Value
            If rs("ExitTime").Value IsNot DBNull.Value Then ss.ExitTime = rs("ExitTime").Value
            If rs("IPAddress").Value IsNot DBNull.Value Then ss.IPAddress = rs("IPAddress").Value
            If rs("ItemTitle").Value IsNot DBNull.Value Then ss.ItemTitle = rs("ItemTitle").Value
            If rs("LogTime").Value IsNot DBNull.Value Then ss.LogTime = rs("LogTime").Value
            If rs("ReferringURL").Value IsNot DBNull.Value Then ss.ReferringURL = rs("ReferringURL").Value
            If rs("URL").Value IsNot DBNull.Value Then ss.URL = rs("URL").Value

            AddToTable(ss)

            rs.MoveNext()

        Loop
        XPTable.EndUpdate()

        Cursor = Cursors.Default
        rs.Close()
    End Sub

    ''' <summary>
    ''' The first checked radio button in this order decides the query; if none is checked, every
    ''' stat for the user is returned. All queries end with newest-first ordering, so visit number 1
    ''' in the table is the latest visit. Dates are wrapped in # as date literals, and user-typed
    ''' text has single quotes doubled.
    ''' </summary>
    Private Sub SetupSQLString()
        strSQLEnd = ""
        If radAllItems.Checked = True Then
            strSQL = "Select * from SplashTrackerStats where userid=" & CurrentUserID
        ElseIf radAllSelling.Checked = True Then
            ' Keeps stats for listings that still have quantity left and whose end time is after
            ' now.
            strSQL = "Select * from listings,SplashTrackerStats where listings.ListingId=SplashTrackerStats.ItemId AND SplashTrackerStats.UserID=" & CurrentUserID.ToString & " And (QuantitySold < Quantity) and (listings.EndTime > #" & DateToDB(Now) & "#) "
        ElseIf radBySearch.Checked Then
            strSQL = "Select * from SplashTrackerStats where userid=" & CurrentUserID & " and ItemTitle LIKE '%" & txtSearch.Text.Replace("'", "''") & "%'"
        ElseIf radSoldItems.Checked Then
            ' The period combo's itemdata is a day count, so 30 gives LogTime later than now minus
            ' 30 days. "All Time" carries 0, so no date limit is applied.
            strSQL = "Select * from Winners,SplashTrackerStats where Winners.ListingId=SplashTrackerStats.ItemId AND SplashTrackerStats.UserID=" & CurrentUserID.ToString & " "
            If CInt(cboSoldPeriod.SelectedItem.itemdata) > 0 Then strSQL = strSQL & "AND (SplashTrackerStats.LogTime > #" & DateToDB(DateAdd(DateInterval.Day, -1 * CInt(cboSoldPeriod.SelectedItem.itemdata), Now)) & "#) "
        ElseIf radByCategory.Checked = True Then
            ' Uses the same join as the currently-selling case, but keeps listings whose end time
            ' is before now.
            strSQL = "Select * from listings,SplashTrackerStats where listings.ListingId=SplashTrackerStats.ItemId AND SplashTrackerStats.UserID=" & CurrentUserID.ToString & " And (QuantitySold < Quantity) and (listings.EndTime < #" & DateToDB(Now) & "#) "
        ElseIf radByItem.Checked = True Then
            ' "All Items" yields "0" and falls back to all of the user's stats. Any other entry
            ' carries the item id, and that query filters on the item id alone.
            Dim ss As String = cboItem.SelectedItem.itemdata
            If ss <> "0" Then
                strSQL = "Select * from SplashTrackerStats where Itemid='" & cboItem.SelectedItem.itemdata.ToString.Replace("'", "''") & "'"
            Else
                strSQL = "Select * from SplashTrackerStats where userid=" & CurrentUserID
            End If
        Else
            strSQL = "Select * from SplashTrackerStats where userid=" & CurrentUserID
        End If

        strSQL = strSQL & " ORDER BY LogTime DESC"
    End Sub

    ''' <summary>
    ''' Zero-pads each part to two digits. For example, month 3, day 5, 9:07:03 gives "03-05
    ''' 09:07:03" after the year. Four-digit years are left unchanged by the padding.
    ''' </summary>
    Private Function DateToDB(ByVal TheDate As Date) As String
        Return TheDate.Year.ToString.PadLeft(2, "0") & "-" & TheDate.Month.ToString.PadLeft(2, "0") & "-" & TheDate.Day.ToString.PadLeft(2, "0") & " " & TheDate.Hour.ToString.PadLeft(2, "0") & ":" & TheDate.Minute.ToString.PadLeft(2, "0") & ":" & TheDate.Second.ToString.PadLeft(2, "0")
    End Function

    ''' <summary>
    ''' Reloads both filter combos from the database and rebuilds strSQL; callers redraw the table
    ''' or chart afterwards.
    ''' </summary>
    Private Sub RedoTable()

        LoadItemsCombo()
        LoadSoldDurationCombo()
        SetupSQLString()

    End Sub

    ''' <summary>
    ''' Builds one display row from a visit. The visit number is the current row count plus one, so
    ''' numbering follows insertion order. The item id, referrer, search terms and sort order come
    ''' from cSplashTracker helpers applied to the title and referring URL.
    ''' </summary>
    Private Sub AddToTable(ByVal stats As DalriRaWS.SplashTrackerType)

        ' Thirteen slots are allocated, but only 0 to 8 are filled, matching the nine columns.
        Dim values(12) As String

        ' A new country lookup object is created for each row.
        Dim cip As New cIPtoCountry()

        values(0) = (XPTable.RowCount + 1).ToString

        values(1) = cSplashTracker.GetItemId(stats.ItemTitle)
        values(2) = stats.LogTime.ToShortDateString
        values(3) = stats.LogTime.ToShortTimeString

        values(4) = cip.GetCountryNameForIP(stats.IPAddress)

        values(5) = stats.ItemTitle
        values(6) = cSplashTracker.GetReferrer(stats.ReferringURL)
        values(7) = cSplashTracker.GetSearchTerms(stats.ReferringURL)
        values(8) = cSplashTracker.GetSortTerms(stats.ReferringURL)

        Dim newRow As New Row(values)

        TableModel1.Rows.Add(newRow)

    End Sub


    Private Sub ActionOnClick(ByVal sender As Object, ByVal e As EventArgs) Handles XPTable.Click

        Dim r As Integer = XPTable.FocusedCell.Row
        Dim c As Integer = XPTable.FocusedCell.Column
        Dim s As String = ""

    End Sub

    ''' <summary>
    ''' Counts visits per hour for the current filter and draws them as 24 bars. LogTime is
    ''' formatted as 24-hour "HH:mm" and the text before the colon is the hour. For example, 14:35
    ''' gives "14" and increments arys(14), so the index always stays within 0 to 23.
    ''' </summary>
    Private Sub FillGraphTimeOfDayFromRS()

        SetupSQLString()

        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        rs.Open(strSQL)

        Dim myPane As ZedGraph.GraphPane = Zed1.GraphPane
        ' Old curves are removed so switching charts does not stack bars.
        Zed1.GraphPane.CurveList.Clear()


        ' Set the Titles
        myPane.Title.Text = "Viewings by Time of Day"
        myPane.XAxis.Title.Text = "Time"
        myPane.YAxis.Title.Text = "Viewings"

        Dim arys(23) As Double
        Dim i As Integer


        For i = 0 To 23
            arys(i) = 0
        Next

        i = 0
        While rs.EOF = False
            If rs("LogTime").Value IsNot DBNull.Value Then

                Dim strTime As String = CDate(rs("LogTime").Value).ToString("HH:mm")

                Dim intHour As Integer
                If InStr(strTime, ":") > 0 Then
                    strTime = Mid(strTime, 1, InStr(strTime, ":") - 1)
                    If IsNumeric(strTime) Then
                        intHour = CInt(strTime)
                        arys(intHour) += 1
                    End If
                End If

            End If
            rs.movenext()

        End While
        i = 0
        Dim maxArys As Integer = 0

        Dim strData(23) As String
        For i = 0 To 23
            If arys(i) > maxArys Then maxArys = arys(i)
            strData(i) = Format(i, "00")
        Next

        ' Passing Nothing for the x values places bars at ordinal positions, which line up with
        ' the text labels set below.
        Dim myCurve As ZedGraph.BarItem = myPane.AddBar("Visits", Nothing, arys, Color.Red)
        myCurve.Bar.Fill = New ZedGraph.Fill(Color.Red, Color.White, Color.Red)

        myPane.XAxis.Scale.TextLabels = strData
        myPane.XAxis.Type = ZedGraph.AxisType.Text

        myPane.XAxis.MajorTic.IsBetweenLabels = False
        myPane.XAxis.Scale.MajorStepAuto = False
        myPane.XAxis.Scale.MajorStep = 1
        myPane.XAxis.Scale.MaxAuto = True
        myPane.XAxis.Scale.Min = 0


        myPane.YAxis.Scale.Min = 0
        ' The y maximum is the largest count. With no matching rows it is 0, the same as the
        ' minimum.
        myPane.YAxis.Scale.Max = maxArys

        myPane.YAxis.Scale.MajorStepAuto = True


        myPane.Chart.Fill = New ZedGraph.Fill(Color.White, Color.FromArgb(255, 255, 166), 90.0F)

        ' Fill the pane background with a color gradient
        myPane.Fill = New ZedGraph.Fill(Color.FromArgb(250, 250, 255))

        ' Tell Zedgraph to refigure the
        ' axes since the data have changed
        Zed1.AxisChange()
        Zed1.Invalidate()

        rs.Close()
    End Sub

    ''' <summary>
    ''' Counts visits per weekday for the current filter and draws seven bars. The DayOfWeek enum
    ''' runs from Sunday as 0 to Saturday as 6, so it indexes arys directly and matches the Sun to
    ''' Sat labels.
    ''' </summary>
    Private Sub FillGraphDayOfWeekFromRS()
        SetupSQLString()

        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        rs.Open(strSQL)

        Dim myPane As ZedGraph.GraphPane = Zed1.GraphPane
        Zed1.GraphPane.CurveList.Clear()
        ' Set the Titles
        myPane.Title.Text = "Viewings by Day of Week"
        myPane.XAxis.Title.Text = "Day"
        myPane.YAxis.Title.Text = "Viewings"

        Dim myList As New ZedGraph.PointPairList
        Dim arys(6) As Double
        Dim i As Integer

        For i = 0 To 6
            arys(i) = 0
        Next
        Do While rs.EOF = False
            Dim logtime As Date
            Dim lt As String
            Dim dow As Date

            If rs("LogTime").Value IsNot DBNull.Value Then
            logtime = rs("LogTime").Value
            lt = logtime.ToShortDateString
            ' Round-tripping through the short date string removes the time part; the weekday
            ' comes out the same either way.
            dow = CDate(lt)


            Dim logDay As DayOfWeek = dow.DayOfWeek
            arys(logDay) += 1
            End If
            rs.MoveNext()


        Loop


        Dim maxArys As Integer = 0
        For i = 0 To 6
            myList.Add(CDbl(i), arys(i))
            If arys(i) > maxArys Then maxArys = arys(i)

        Next


        Dim strData(6) As String
        strData(0) = "Sun"
        strData(1) = "Mon"
        strData(2) = "Tue"
        strData(3) = "Wed"
        strData(4) = "Thu"
        strData(5) = "Fri"
        strData(6) = "Sat"


        Dim myCurve As ZedGraph.BarItem = myPane.AddBar("Visits", Nothing, arys, Color.Red)
        myCurve.Bar.Fill = New ZedGraph.Fill(Color.Red, Color.White, Color.Red)

        myPane.XAxis.Scale.TextLabels = strData
        myPane.XAxis.Type = ZedGraph.AxisType.Text

        myPane.XAxis.MajorTic.IsBetweenLabels = False
        myPane.XAxis.Scale.MajorStepAuto = True
        myPane.XAxis.Scale.MaxAuto = True
        myPane.XAxis.Scale.Min = 0


        myPane.YAxis.Scale.Min = 0
        myPane.YAxis.Scale.Max = maxArys

        myPane.YAxis.Scale.MajorStepAuto = True


        myPane.Chart.Fill = New ZedGraph.Fill(Color.White, Color.FromArgb(255, 255, 166), 90.0F)

        ' Fill the pane background with a color gradient
        myPane.Fill = New ZedGraph.Fill(Color.FromArgb(250, 250, 255))

        ' Tell Zedgraph to refigure the
        ' axes since the data have changed
        Zed1.AxisChange()
        Zed1.Invalidate()

        rs.Close()
    End Sub

    ''' <summary>
    ''' False shows the table, docks it into SplitContainer5.Panel2 and reloads it from the current
    ''' filter. True only hides the table; DisplayGraph then makes the chart visible and fills it.
    ''' </summary>
    Private Sub ShowGraph(ByVal state As Boolean)
        If state = False Then
            XPTable.Visible = True
            Zed1.Visible = False

            XPTable.Parent = SplitContainer5.Panel2
            XPTable.Dock = DockStyle.Fill
            LoadTable()
        Else
            XPTable.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Both toolbar buttons share this handler. The clicked button flips and the other takes the
    ''' opposite state, so one of the two is checked after every click.
    ''' </summary>
    Private Sub tsbGraph_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbData.Click, tsbGraph.Click

        If sender.name = "tsbData" Then
            tsbData.Checked = Not tsbData.Checked
            tsbGraph.Checked = Not tsbData.Checked
        ElseIf sender.name = "tsbGraph" Then
            tsbGraph.Checked = Not tsbGraph.Checked
            tsbData.Checked = Not tsbGraph.Checked
        End If

        If tsbGraph.Checked Then
            ShowGraph(True)
            DisplayGraph()
        Else
            ShowGraph(False)
        End If

    End Sub

    ''' <summary>
    ''' Shows a progress form, downloads new stats, clears the rows, reloads the combos and redraws
    ''' whichever view is selected. The Finally block closes and disposes the progress form even if
    ''' the download or redraw throws.
    ''' </summary>
    Private Sub tsbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click

        Dim frm As New frmProgress
        With frm
            .MainText = "Communicating with Server" & vbLf & vbLf & "Getting new stats"
            .TitleText = "Stats"
            .TopMost = True 'Not TopMost start problem 10-25-07
            Try
            ShowThreadForm(frm)

            GetStatsFromServer()

            TableModel1.Rows.Clear()
            RedoTable()

            If tsbGraph.Checked Then
                ShowGraph(True)
                DisplayGraph()
            Else
                ShowGraph(False)
            End If
            Finally
            .CloseProgress() 'End the thread
            .Dispose()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Redraws the time-of-day chart directly without changing GraphDisplay, so a later
    ''' DisplayGraph call can switch back.
    ''' </summary>
    Private Sub btnTimeofDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FillGraphTimeOfDayFromRS()
    End Sub

    Private Sub btnDayOfWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FillGraphDayOfWeekFromRS()
    End Sub

    ''' <summary>
    ''' Runs when radDayOfWeek is either checked or unchecked, and reads both radios so GraphDisplay
    ''' follows whichever is now checked. It always draws the chart, even while the table view is
    ''' selected.
    ''' </summary>
    Private Sub radDayOfWeek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDayOfWeek.CheckedChanged
        If radTimeOfDay.Checked Then
            GraphDisplay = GraphDisplayType.TimeOfDay
        ElseIf radDayOfWeek.Checked Then
            GraphDisplay = GraphDisplayType.DayOfWeek
        End If
        DisplayGraph()
    End Sub

    ''' <summary>
    ''' Syncs the chart type from the radios, then redraws the view chosen on the toolbar. Table
    ''' mode reloads the table with the current filter.
    ''' </summary>
    Private Sub tsbShowInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbShowInfo.Click
        If radTimeOfDay.Checked Then
            GraphDisplay = GraphDisplayType.TimeOfDay
        ElseIf radDayOfWeek.Checked Then
            GraphDisplay = GraphDisplayType.DayOfWeek
        End If
        If tsbGraph.Checked Then
            ShowGraph(True)
            DisplayGraph()
        Else
            ShowGraph(False)
        End If

    End Sub

    ''' <summary>
    ''' Hides the table before showing and filling the chart, so only one of the two is visible.
    ''' </summary>
    Private Sub DisplayGraph()
        If GraphDisplay = GraphDisplayType.DayOfWeek Then
            ShowGraph(True)
            Zed1.Visible = True
            FillGraphDayOfWeekFromRS()
        ElseIf GraphDisplay = GraphDisplayType.TimeOfDay Then
            ShowGraph(True)
            Zed1.Visible = True
            FillGraphTimeOfDayFromRS()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged

    End Sub

    Private Sub radBySearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBySearch.CheckedChanged

    End Sub

    ''' <summary>
    ''' Setting the form's Text to "Initialize" reloads the combos and rebuilds the query. Resetting
    ''' Text raises this event again, but the empty text does not match, so it runs only once.
    ''' </summary>
    Private Sub frmProStats_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged

        If Me.Text = "Initialize" Then
            RedoTable()
            Me.Text = ""
        End If
    End Sub
End Class
