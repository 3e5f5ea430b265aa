' Shows the current user's page-view statistics as a table and as bar charts. On load and on
' refresh, new stats are downloaded into the local database, the table is rebuilt from the
' SplashTrackerStats rows, and the time-of-day chart is redrawn. Both charts count values parsed
' back out of the table's Date and Time cells, so the table must be filled before either graph is
' drawn. The two ZedGraph controls share one spot on the form, and each fill routine shows its own
' control and hides the other.
Imports ADODB
Imports DalriRa.DalriRaWS
Imports XPTable.Models
Imports ZedGraph

Public Class frmSplashTracker

    Private Sub InitializeTable()

        Me.XPTable.BeginInit()

        ' Column order fixes the cell indexes used elsewhere: AddToTable writes Text(0..8) in this
        ' order, and the graphs read Date from column 2 and Time from column 3.
        Dim c1 As TextColumn = New TextColumn("Visit", 40, True)
        Me.XPTable.ColumnModel.Columns.Add(c1)

        c1 = New TextColumn("ItemID", 60, False)
        Me.XPTable.ColumnModel.Columns.Add(c1)

        c1 = New TextColumn("Date", 70, True)
        Me.XPTable.ColumnModel.Columns.Add(c1)

        c1 = New TextColumn("Time", 40, True)
        Me.XPTable.ColumnModel.Columns.Add(c1)

        c1 = New TextColumn("Loc", 40, True)
        Me.XPTable.ColumnModel.Columns.Add(c1)

        c1 = New TextColumn("Title", 220, False)
        Me.XPTable.ColumnModel.Columns.Add(c1)

        c1 = New TextColumn("Referrer", 220, True)
        Me.XPTable.ColumnModel.Columns.Add(c1)

        c1 = New TextColumn("SearchTerms", 220, True)
        Me.XPTable.ColumnModel.Columns.Add(c1)

        c1 = New TextColumn("SortOrder", 80, True)
        Me.XPTable.ColumnModel.Columns.Add(c1)

        'set properties of the controls
        Me.TableModel1.Table.BackColor = Color.Azure
        Me.TableModel1.Table.AlternatingRowColor = Color.LightCyan
        Me.TableModel1.Table.ForeColor = Color.Black
        Dim hdr As XPTable.Renderers.GradientHeaderRenderer
        hdr = New XPTable.Renderers.GradientHeaderRenderer
        Me.XPTable.HeaderRenderer = hdr

        Me.XPTable.EndInit()
    End Sub


    Private Sub GetStatsFromServer()
        Dim cSplash As New DalriRa.cSplashTracker
        ' Only loads rows into the local SplashTrackerStats table. FillTable must run afterwards
        ' for the new rows to appear.
        cSplash.DownloadStatsIntoDB()
    End Sub

    Private Sub FillTable()

        Dim rs As New ADODB.Recordset
        rs.CursorType = CursorTypeEnum.adOpenDynamic
        rs.ActiveConnection = [Global].cnn
        Dim strSQL As String
        ' Limits the rows to the logged-in user's stats.
        strSQL = "Select * from SplashTrackerStats where userid=" & [Global].CurrentUserID

        rs.Open(strSQL)
        While rs.EOF = False

            Dim st As New DalriRa.DalriRaWS.SplashTrackerType

            st.Id = CLng(rs.Fields.Item("Id").Value)

            ' ADO returns DBNull for empty columns, and CDate or CStr would throw on it, so null
            ' fields are skipped and keep the default value of the SplashTrackerType member.
            If rs.Fields.Item("ExitTime").Value Is DBNull.Value = False Then st.ExitTime = CDate(rs.Fields.Item("ExitTime").Value)
            If rs.Fields.Item("IPAddress").Value Is DBNull.Value = False Then st.IPAddress = CStr(rs.Fields.Item("IPAddress").Value)
            If rs.Fields.Item("ItemTitle").Value Is DBNull.Value = False Then st.ItemTitle = CStr(rs.Fields.Item("ItemTitle").Value)
            If rs.Fields.Item("LogTime").Value Is DBNull.Value = False Then st.LogTime = CDate(rs.Fields.Item("LogTime").Value)
            If rs.Fields.Item("ReferringURL").Value Is DBNull.Value = False Then st.ReferringURL = CStr(rs.Fields.Item("ReferringURL").Value)
            If rs.Fields.Item("URL").Value Is DBNull.Value = False Then st.URL = CStr(rs.Fields.Item("URL").Value)


            AddToTable(st)
            rs.MoveNext()
        End While
        rs.Close()

    End Sub

    Private Sub AddToTable(ByVal stats As DalriRa.DalriRaWS.SplashTrackerType)
        Dim newRow As Row
        ' Holds 13 slots, of which only indexes 0 to 8 are filled, one for each table column.
        Dim Text(12) As String
        Dim ctry As New DalriRa.cIPtoCountry

        Me.XPTable.BeginUpdate()

        ' The visit number is the row count before this row is added, plus one, so rows are
        ' numbered 1, 2, 3… in recordset order. That holds only because callers clear the rows
        ' before FillTable.
        Text(0) = (Me.XPTable.RowCount + 1).ToString
        Text(1) = cSplashTracker.GetItemId(stats.ItemTitle)
        Text(2) = stats.LogTime.ToShortDateString
        ' The invariant "HH:mm" format gives a 24-hour, two-digit hour before the colon, which
        ' FillGraphTimeOfDay depends on when it parses this cell.
        Text(3) = stats.LogTime.ToString("HH:mm", System.Globalization.CultureInfo.InvariantCulture)
        ' The Loc column shows the country looked up from the visitor's IP address.
        Text(4) = ctry.GetCountryNameForIP(stats.IPAddress)
        Text(5) = stats.ItemTitle
        ' The Referrer, SearchTerms and SortOrder columns are all derived from the same referring
        ' URL.
        Text(6) = cSplashTracker.GetReferrer(stats.ReferringURL)
        Text(7) = cSplashTracker.GetSearchTerms(stats.ReferringURL)
        Text(8) = cSplashTracker.GetSortTerms(stats.ReferringURL)

        newRow = New Row(Text)

        Me.TableModel1.Rows.Add(newRow)
        Me.XPTable.EndUpdate()

    End Sub

    Private Sub frmSplashTracker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cSkinForm.SkinForm(Me)

        InitializeTable()
        GetStatsFromServer()
        ' Clearing first keeps a reload from duplicating rows and restarts visit numbering at 1.
        Me.TableModel1.Rows.Clear()
        FillTable()
        FillGraphTimeOfDay()
    End Sub

    Private Sub FillGraphTimeOfDay()
        Me.Zed1.Visible = True
        Me.Zed2.Visible = False

        ' Get a reference to the GraphPane
        Dim myPane As GraphPane = Zed1.GraphPane

        Zed1.GraphPane.CurveList.Clear()

        ' Set the title and axis labels
        myPane.Title.Text = "Viewings by Time of Day"
        myPane.XAxis.Title.Text = "Time"
        myPane.YAxis.Title.Text = "Viewings"

        Dim y1list As New PointPairList()

        ' Index 0 to 23 is the hour of day. The array has 25 slots, but only the first 24 are
        ' counted and plotted.
        Dim iArray(24) As Integer
        For x As Integer = 0 To 23
            iArray(x) = 0
        Next

        Dim sLogTime As String
        Dim i As Integer
        For i = 0 To Me.XPTable.RowCount - 1
            sLogTime = Me.TableModel1.Item(i, 3).Text
            If InStr(sLogTime, ":") > 0 Then
                ' Keeps the text before the colon. For example, "14:05" becomes "14", and
                ' iArray(14) is increased by one. Cells without a colon or with a non-numeric hour
                ' are ignored.
                sLogTime = Mid(sLogTime, 1, InStr(sLogTime, ":") - 1)
                If IsNumeric(sLogTime) = True Then
                    Dim iHH As Integer = CInt(sLogTime)
                    iArray(iHH) += 1
                End If
            End If
        Next


        ' Set up the hours
        Dim iMaxY As Integer = 0
        ' Adds one bar per hour at x = 0..23 and tracks the largest count for the Y-axis maximum.
        For x As Integer = 0 To 23
            y1list.Add(CDbl(x), iArray(x))
            If iArray(x) > iMaxY Then iMaxY = iArray(x)
        Next
        Dim bar As BarItem = myPane.AddBar("Viewings", y1list, Color.Red)

        ' Fix up the axis to fit our data.
        myPane.XAxis.Scale.Min = 0
        ' The X axis runs 0 to 24 in steps of 1, with two-digit labels, so the hour 23 bar is not
        ' cut off at the right edge.
        myPane.XAxis.Scale.Max = 24
        myPane.XAxis.Scale.MajorStep = 1
        myPane.XAxis.Scale.Format = "00"

        myPane.YAxis.Scale.Min = 0
        ' The Y axis is capped at the busiest hour's count. For example, if the maximum is 5, the
        ' axis spans 0 to 5.
        myPane.YAxis.Scale.Max = iMaxY
        myPane.YAxis.Scale.MajorStepAuto = True


        ' Fill the axis background with a color gradient
        myPane.Chart.Fill = New Fill(Color.White, Color.FromArgb(255, 255, 166), 90.0F)

        'This statement in the .NET Framework 2.0 controls the overall background of the
        'graph.  Otherwise, only the axis region (inside the axes) will have the color fill
        myPane.Fill = New Fill(Color.FromArgb(250, 250, 255))

        ' Calculate the Axis Scale Ranges
        Zed1.AxisChange()
    End Sub

    Private Sub btnTimeofDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeofDay.Click
        FillGraphTimeOfDay()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Repeats the load sequence without rebuilding the columns or reskinning the form, and
        ' always returns to the time-of-day chart.
        GetStatsFromServer()
        Me.TableModel1.Rows.Clear()
        FillTable()
        FillGraphTimeOfDay()
    End Sub

    Private Sub FillGraphDayOfWeek()
        Me.Zed1.Visible = False
        Me.Zed2.Visible = True

        Dim myPane As GraphPane = Zed2.GraphPane
        Zed2.GraphPane.CurveList.Clear()
        myPane.Title.Text = "Viewings by Day of Week"
        myPane.XAxis.Title.Text = "Day"
        myPane.YAxis.Title.Text = "Viewings"
        Dim y1list As New PointPairList()

        Dim iArray(6) As Double
        For x As Integer = 0 To 6
            iArray(x) = CDbl(0)
        Next

        Dim sLogDate As String
        Dim i As Integer
        Dim dtPostedEnd As Date

        For i = 0 To Me.XPTable.RowCount - 1
            sLogDate = Me.TableModel1.Item(i, 2).Text
            ' Parses the short date text written by AddToTable back into a Date using the current
            ' culture, so that the weekday can be taken from it.
            dtPostedEnd = CDate(sLogDate)
            Dim dow As DayOfWeek = dtPostedEnd.DayOfWeek
            ' DayOfWeek counts Sunday as 0 through Saturday as 6, which matches both the array
            ' index and the order of Labels below.
            iArray(dow) += CDbl(1)

        Next


        Dim iMaxY As Integer = 0
        For x As Integer = 0 To 6
            y1list.Add(CDbl(x), iArray(x))
            If iArray(x) > iMaxY Then iMaxY = CInt(iArray(x))
        Next

        Dim Labels() As String = New String() {"Sun", "Mon", "Tue", "Wed", "Thu", "Fri", "Sat"}
        ' Passing Nothing for X and the raw counts for Y plots the bars by position, 0 to 6, and
        ' the text axis then names each position from Labels.
        Dim bar As BarItem = myPane.AddBar("Visits", Nothing, iArray, Color.Red)

        ' Gives each bar a red-white-red gradient fill.
        bar.Bar.Fill = New Fill(Color.Red, Color.White, Color.Red)

        myPane.XAxis.Scale.TextLabels = Labels
        myPane.XAxis.Type = ZedGraph.AxisType.Text
        ' Places tick marks between the day labels rather than on them, so each label sits centred
        ' under its bar.
        myPane.XAxis.MajorTic.IsBetweenLabels = True

        myPane.YAxis.Scale.Min = 0
        myPane.YAxis.Scale.Max = iMaxY
        myPane.YAxis.Scale.MajorStepAuto = True


        ' Fill the axis background with a color gradient
        myPane.Chart.Fill = New Fill(Color.White, Color.FromArgb(255, 255, 166), 90.0F)

        'This statement in the .NET Framework 2.0 controls the overall background of the
        'graph.  Otherwise, only the axis region (inside the axes) will have the color fill
        myPane.Fill = New Fill(Color.FromArgb(250, 250, 255))

        ' Calculate the Axis Scale Ranges
        Zed2.AxisChange()

    End Sub
    Private Sub btnDayOfWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDayOfWeek.Click
        FillGraphDayOfWeek()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
