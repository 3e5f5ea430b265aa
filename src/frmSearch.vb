' Searches eBay listings through cGetSearchResults and shows one page of results, either as rows
' in an XPTable grid or as ctlItemView controls in a flow panel, while saving searches,
' sub-searches and downloaded listings to an ADODB database through the shared connection cnn. The
' search button and Enter in the previous-search box reset CurrentPageNum to 1 and call DoSearch,
' which fetches a page with GetSearchResults and hands it to FillSearch; radIcons decides which
' view gets filled. The paging buttons change CurrentPageNum and repeat that path, using
' TotalNumResults from the last fill to count pages. The refresh button takes a separate path:
' GetModSearchResults downloads listings for a stored search, writes each one through
' AddSearchResult into SearchResults and Items, and the database overload of FillSearchGrid reads
' them back. bCancel and FillGeneration let a new fill stop an older fill that is still looping
' under Application.DoEvents.
Imports eBay.Service.Core.Soap
Imports ADODB
Imports eBay.Service.Call

Public Class frmSearch


    ''' <summary>
    ''' API context handed to every cGetSearchResults and cProThreads instance this form creates, so
    ''' it must be set before a search runs or the form closes.
    ''' </summary>
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Dim SearchString As String
    ''' <summary>
    ''' Set by LoadPreviousSearchCombo to the SearchID of the newest stored search for the current
    ''' user.
    ''' </summary>
    Dim SearchID As Int64
    ''' <summary>
    ''' Date filter fragment in Access-style #...# literal syntax; built at load and rebuilt or
    ''' emptied when chkShowEnded changes.
    ''' </summary>
    Dim SQLAdd As String
    Dim SQLAdd2 As String = ""
    ''' <summary>
    ''' When True, gallery thumbnails are cached as files under ImagePath\Thumbs and reused; when
    ''' False, the online grid fetches each picture straight from its URL.
    ''' </summary>
    Dim DownloadPics As Boolean = True
    ''' <summary>
    ''' Total entry count reported by the last search that filled a view; the page label and
    ''' btnNextPage both derive the page count from it.
    ''' </summary>
    Dim TotalNumResults As Integer
    Dim NumItemsToPage As Integer = 50
    ''' <summary>
    ''' One-based page number passed to GetSearchResults2; searches reset it to 1 and the paging
    ''' buttons step it.
    ''' </summary>
    Dim CurrentPageNum As Integer = 1
    ''' <summary>
    ''' Checked by the fill and download loops. Set to True before a new search or page load so an
    ''' older loop interrupted by DoEvents stops; FillSearchGrid(res) resets it to False when it
    ''' starts.
    ''' </summary>
    Dim bCancel As Boolean = False
    ''' <summary>
    ''' Incremented by each online grid fill. A fill keeps its own copy and stops looping as soon as
    ''' a newer fill has started during one of its DoEvents calls.
    ''' </summary>
    Private FillGeneration As Integer = 0
    ''' <summary>
    ''' Rescales the form's controls from the 800 x 600 design size whenever the form is resized.
    ''' </summary>
    Dim frmResizer As New ControlResizer
    ''' <summary>
    ''' Mirrors chkBuyItNow; MakeSearchString reads it to add a fixed-price clause to database
    ''' queries.
    ''' </summary>
    Private BuyItNowSelected As Boolean = False
    Private GetItFastSelected As Boolean = False
    ''' <summary>
    ''' SQL fragment, starting with " and ", that is appended to the stored-results query in
    ''' FillSearchGrid(SearchID).
    ''' </summary>
    Private SearchExtras As String = ""

    ''' <summary>
    ''' Defines the grid columns. Their positions are fixed indexes used everywhere else: 0 picture,
    ''' 1 title, 2 bid count or Buy It Now icon, 3 price, 4 time left, 6 bid button, 7 hidden
    ''' ItemID, 8 watch toggle, 9 hidden item URL.
    ''' </summary>
    Private Sub InitializeTable()

        ' Create the columns
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Image", 100, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 390, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Bids", 50, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Price", 50, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Time Left", 60, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.CheckBoxColumn("Sel", 30, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Bid", 50, True))
        ' ItemID and ViewItemURL are hidden, but XPTable_Click reads the item id back from column
        ' 7 of the clicked row.
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemID", 50, False))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Watch", 50, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ViewItemURL", 50, False))



        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan


        TableModel1.Table.ForeColor = Color.Black

        Dim xpRenderer As New XPTable.Renderers.XPHeaderRenderer
        Dim grRenderer As New XPTable.Renderers.GradientHeaderRenderer
        Dim flRenderer As New XPTable.Renderers.FlatHeaderRenderer

        ' Only the gradient renderer is assigned; the XP and flat renderers are created alongside
        ' it and left unused.
        XPTable.HeaderRenderer = grRenderer
        XPTable.EndInit()

    End Sub



    ''' <summary>
    ''' Fills the category box with "All Categories" (item data 0) followed by each top-level
    ''' category from the Categories table, using its CategoryID as item data; GetSearchResults
    ''' later reads that item data as the category filter.
    ''' </summary>
    Private Sub LoadCategoriesCombo()

        Dim c As ComboListBox
        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic

        cmbCategory.Items.Clear()
        cmbCategory.Items.Add(New ComboListBox("All Categories", 0))

        Dim Sql As String = "Select * from Categories where Level=1"
        rs.Open(Sql)
        If Not rs.EOF Then
            rs.MoveFirst()
            While Not rs.EOF
                cmbCategory.Items.Add(New ComboListBox(rs.Fields("Name").Value, rs.Fields("CategoryID").Value))
                rs.MoveNext()
            End While
            ' Index 0 is always the "All Categories" entry added above, so a search starts
            ' unfiltered by category.
            cmbCategory.SelectedIndex = 0
        End If
        rs.Close()

    End Sub


    ''' <summary>
    ''' Lists the current user's stored search strings, newest SearchId first, and selects the
    ''' newest one.
    ''' </summary>
    Private Sub LoadPreviousSearchCombo()

        Dim Sql As String
        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic

        cmbPreviousSearches.Items.Clear()

        Sql = "Select * from Searches where searches.userid =" & CurrentUserID.ToString & " order by SearchId desc"
        rs.Open(Sql)
        If Not rs.EOF Then
            rs.MoveFirst()
            ' Only the first row is read here, so SearchID ends up holding the highest id because
            ' of the descending sort.
            SearchID = rs.Fields("SearchID").Value
            While Not rs.EOF
                cmbPreviousSearches.Items.Add(rs.Fields("SearchString").Value)
                rs.MoveNext()
            End While
        End If
        If cmbPreviousSearches.Items.Count > 0 Then
            cmbPreviousSearches.SelectedIndex = 0
        End If

        rs.Close()

    End Sub

    ''' <summary>
    ''' When the form closes, runs the same watch-list processing as btnAddToWatchList, using this
    ''' form's API context.
    ''' </summary>
    Private Sub frmSearch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim th = New cProThreads
        th.context = Context
        th.ProcessWatchList()

    End Sub

    ''' <summary>
    ''' Order matters: the resizer and skin are applied first, the grid columns must exist before
    ''' any fill, and cmbNumEntries must hold a value before a search parses it with CInt.
    ''' </summary>
    Private Sub frmSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        frmResizer.InitResizer(Me, 800, 600)

        cSkinForm.SkinForm(Me)

        InitializeTable()

        ' The cut-off is the load time in UTC, formatted with the invariant culture so the
        ' month/day order inside the # delimiters does not depend on the user's locale.
        SQLAdd = " AND (Endtime > #" & Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) "

        LoadPreviousSearchCombo()

        LoadCategoriesCombo()

        cmbNumEntries.Items.Clear()
        cmbNumEntries.Items.Add("25")
        cmbNumEntries.Items.Add("50")
        cmbNumEntries.Items.Add("100")
        cmbNumEntries.Items.Add("200")

        ' Index 0 selects "25" results per page.
        cmbNumEntries.SelectedIndex = 0

    End Sub

    Private Sub frmSearch_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        frmResizer.FormResized(Me)

    End Sub

    ''' <summary>
    ''' Makes sure the sub-search string exists under the stored search currently named in
    ''' cmbPreviousSearches (parent id -1 when that search is not stored) and returns the SearchID
    ''' column of the matching SubSearches row, which is the parent search's id rather than an id of
    ''' the sub-search.
    ''' </summary>
    Private Function AddSubSearch(ByVal SrchString As String) As Int64

        Dim rs As New Recordset
        Dim strsql As String
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic

        ' Receives the records-affected count from cnn.Execute; the value is not read.
        Dim tmp
        Dim intid As Long

        intid = CheckSearchStringExists(cmbPreviousSearches.Text)

        strsql = "Select * from subSearches where SubSearchString='" & Replace(SrchString, "'", "''") & "' and Searchid=" & intid.ToString
        rs.Open(strsql)

        If rs.EOF Then
            'Add new subsearch string
            strsql = "INSERT INTO subSearches ([SearchID],[SubSearchString]) VALUES(" & intid.ToString & ",'" & Replace(SrchString, "'", "''") & "')"
            cnn.Execute(strsql, tmp)
            rs.Close()
            ' The re-read matches on the string alone, so when the same sub-search text exists
            ' under several searches, MoveLast takes whichever row the query returns last.
            strsql = "Select * from SubSearches where SubSearchString='" & Replace(SrchString, "'", "''") & "'"
            rs.Open(strsql)
            rs.MoveLast()

            AddSubSearch = rs.Fields("SearchID").Value
        Else
            AddSubSearch = rs.Fields("SearchID").Value
        End If
        rs.Close()

    End Function
    ''' <summary>
    ''' Rebuilds the sub-search list for the selected stored search, with a blank first entry, and
    ''' keeps the previous text selected if it is still in the list.
    ''' </summary>
    Private Sub LoadSubSearchCombo()

        Dim strsearch As String
        Dim Sql As String

        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic

        ' The text is saved before Items.Clear so it can be restored after the list is rebuilt.
        strsearch = cmbSubSearch.Text
        cmbSubSearch.Items.Clear()
        cmbSubSearch.Items.Add("")
        Sql = "Select * from SubSearches, Searches where (subsearches.searchid = searches.searchid) and (searches.searchstring='" & Replace(cmbPreviousSearches.Text, "'", "''") & "') and searches.userid =" & CurrentUserID.ToString

        rs.Open(Sql)


        If Not rs.EOF Then
            While Not rs.EOF
                cmbSubSearch.Items.Add(rs.Fields("SubSearchString").Value)
                rs.MoveNext()
            End While
        End If

        rs.Close()
        ' A count above 1 means at least one real sub-search follows the blank entry.
        If cmbSubSearch.Items.Count > 1 Then cmbSubSearch.SelectedItem = strsearch
        ' SelectedItem stays Nothing when the remembered text is no longer listed, so the box is
        ' emptied instead of showing stale text.
        If cmbSubSearch.SelectedItem Is Nothing Then cmbSubSearch.Text = ""

    End Sub
    ''' <summary>
    ''' Fills the grid from results stored in the database for one search id, soonest-ending first,
    ''' rather than from a live API response.
    ''' </summary>
    Public Sub FillSearchGrid(ByVal SearchID As Integer)
        Dim SQLStr As String
        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic
        SearchExtras = ""
        If BuyItNowSelected Then SearchExtras &= " and ((ListingType='StoresFixedPrice') or (ListingType='FixedPriceItem')) "
        ' MakeSearchString clears SearchExtras and builds it again from both flags, so its result
        ' replaces the Buy It Now clause added just above.
        MakeSearchString()

        ' Joins Searches, SearchResults and Items for the given id and current user. An id of -1
        ' from CheckSearchStringExists matches no rows, and the grid is left untouched.
        SQLStr = "Select * from Searches, SearchResults, Items where items.itemid=searchresults.itemid and Searches.SearchID=" & SearchID.ToString & " AND Searches.Searchid=SearchResults.Searchid " & " and searches.userid =" & CurrentUserID.ToString & SearchExtras & " order by EndTime"


        rs.Open(SQLStr)


        If Not rs.EOF Then
            XPTable.BeginUpdate()

            rs.MoveFirst()
            Dim idx As Integer = 0
            Dim buyitnow As Boolean
            Dim imgfile As String
            Dim row As XPTable.Models.Row
            While Not rs.EOF And Not bCancel
                ' Six cells: title text in 1, price text in 3, time left in 4. The picture goes on
                ' cell 0 below.
                Dim stringArr(5) As String
                stringArr(0) = ""
                stringArr(1) = rs.Fields("Title").Value
                If rs.Fields("Subtitle").Value IsNot Nothing Then
                    stringArr(1) += vbLf & rs.Fields("Subtitle").Value
                End If
                buyitnow = False
                ' A positive BuyItNowPrice wins over CurrentPrice for display; for example a
                ' stored BIN of 12.5 with a current price of 3 shows the currency string followed
                ' by 12.50.
                If (rs.Fields("BuyItNowPrice").Value) > 0 Then
                    stringArr(3) = mSiteInfo.CurrencyString(rs.Fields("CurrencyId").Value) & Format(rs.Fields("buyitnowPrice").Value, "0.00")
                    buyitnow = True
                Else
                    stringArr(3) = mSiteInfo.CurrencyString(rs.Fields("CurrencyId").Value) & Format(rs.Fields("CurrentPrice").Value, "0.00")
                End If
                stringArr(4) = mTimingFunctions.GetTimeDiff(rs.Fields("EndTime").Value)


                Dim lav As New XPTable.Models.Row(stringArr)

                ' Stored rows are drawn 100 pixels high, twice the height used by the online grid
                ' fill.
                TableModel1.RowHeight = 100
                TableModel1.Rows.Add(lav)
                ' The thumbnail is loaded from the local cache path built by ThumbFileName; a
                ' missing or unreadable file is swallowed and the picture cell stays empty.
                If rs.Fields("ThumbURL").Value <> "" Then
                    imgfile = ImagePath & "\Thumbs\" & ThumbFileName(rs.Fields("ThumbURL").Value)
                    Try
                        ' idx counts records read from the recordset, and each record adds exactly
                        ' one row, so idx is used as that row's index.
                        TableModel1(idx, 0).Image = New Bitmap(imgfile)
                    Catch ex As Exception

                    End Try
                End If

                ' Buy It Now rows show the BIN icon with no text in column 2; other rows show a
                ' blank image with the bid count as text.
                If buyitnow Then
                    imgfile = ImagePath & "\images\bin_15x54.gif"
                    Try
                        TableModel1(idx, 2).Image = New Bitmap(imgfile)
                        TableModel1(idx, 2).Text = ""

                    Catch ex As Exception
                    End Try
                Else
                    imgfile = ImagePath & "\images\blank.jpg"
                    Try
                        TableModel1(idx, 2).Image = New Bitmap(imgfile)
                        TableModel1(idx, 2).Text = rs.Fields("BidCount").Value
                    Catch ex As Exception

                    End Try

                End If


                rs.MoveNext()
                idx += 1
            End While
            XPTable.EndUpdate()
        End If
        rs.Close()

    End Sub
    ''' <summary>
    ''' Creates or refreshes the Searches row for a search string and the current user and returns
    ''' its SearchID. New rows get both timestamps; existing rows get a new LastSearchTime and
    ''' CategoryID. A database error is reported through MsgBox2 and the function then returns 0.
    ''' </summary>
    Private Function AddModSearch(ByVal SrchString As String, ByVal InitialSearchTime As Date, ByVal LastSearchTime As Date, ByVal CategoryID As Long) As Int64

        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic

        Dim tmp
        Dim oldSearchID As Long

        Try
            Dim sql = "Select * from Searches where SearchString='" & Replace(SrchString, "'", "''") & "'  and searches.userid =" & CurrentUserID.ToString
            rs.Open(sql)

            If rs.EOF Then
                'No search string in database
                sql = "INSERT INTO Searches ([SearchString],[InitialSearchTime],[LastSearchTime],[CategoryID],[UserID]) VALUES('" & Replace(SrchString, "'", "''") & "','" & CStr(InitialSearchTime) & "','" & CStr(LastSearchTime) & "'," & CategoryID.ToString & "," & CurrentUserID.ToString & ")"
                cnn.Execute(sql, tmp)
                rs.Close()
                ' The id is read back by matching the string alone and taking the last row
                ' returned, which can belong to another user who stored the same text.
                sql = ("Select * from Searches where SearchString='" & Replace(SrchString, "'", "''") & "'")
                rs.Open(sql)

                rs.MoveLast()
                oldSearchID = rs.Fields("SearchID").Value
                rs.Close()
            Else
                'Search string already exists so do update: LastSearchTime, CategoryID
                oldSearchID = rs.Fields("SearchID").Value
                sql = "UPDATE Searches Set SearchString='" & Replace(SrchString, "'", "''") & "',LastSearchTime='" & CStr(LastSearchTime) & "',CategoryID=" & CategoryID.ToString & " WHERE SearchID=" & oldSearchID.ToString
                cnn.Execute(sql, tmp)

            End If
            AddModSearch = oldSearchID
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmSearch.AddModSearch", MsgBox2.MsgType.DatabaseError)
        End Try
    End Function

    ''' <summary>
    ''' Same insert-or-update logic as AddModSearch, except that the re-read after an insert also
    ''' filters by the current user, so the returned id belongs to the new row for this user.
    ''' </summary>
    Private Function AddSearch(ByVal SrchString As String, ByVal InitialSearchTime As Date, ByVal LastSearchTime As Date, ByVal CategoryID As Long) As Int64

        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic

        Dim tmp
        Dim oldSearchID As Long


        Try
            ' CurrentUserID is concatenated directly here, where AddModSearch calls ToString; both
            ' produce the same SQL text.
            Dim sql = "Select * from Searches where SearchString='" & Replace(SrchString, "'", "''") & "' and userid=" & CurrentUserID
            rs.Open(sql)

            If rs.EOF Then
                'No search string in database
                sql = "INSERT INTO Searches ([SearchString],[InitialSearchTime],[LastSearchTime],[CategoryID],[UserID]) VALUES('" & Replace(SrchString, "'", "''") & "','" & CStr(InitialSearchTime) & "','" & CStr(LastSearchTime) & "'," & CategoryID.ToString & "," & CurrentUserID.ToString & ")"
                cnn.Execute(sql, tmp)
                rs.Close()
                sql = ("Select * from Searches where SearchString='" & Replace(SrchString, "'", "''") & "'  and searches.userid =" & CurrentUserID.ToString)
                rs.Open(sql)

                rs.MoveLast()
                oldSearchID = rs.Fields("SearchID").Value
            Else
                'Search string already exists so do update: LastSearchTime, CategoryID
                oldSearchID = rs.Fields("SearchID").Value
                sql = "UPDATE Searches Set SearchString='" & Replace(SrchString, "'", "''") & "',LastSearchTime='" & CStr(LastSearchTime) & "',CategoryID=" & CategoryID.ToString & " WHERE SearchID=" & oldSearchID.ToString
                cnn.Execute(sql, tmp)
            End If
            ' Closing once after both branches also covers the update path, whose recordset is
            ' still open from the first query.
            rs.Close()
            AddSearch = oldSearchID
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmSearch.AddSearch", MsgBox2.MsgType.DatabaseError)

        End Try
    End Function


    ''' <summary>
    ''' Stores one downloaded listing. lp holds fixed positions: 0 ItemID, 1 Title, 2 SubTitle, 3
    ''' CurrentPrice, 4 EndTime, 5 BidCount, 6 AutoPay, 7 BuyItNowPrice, 8 Country, 9 CurrencyId, 10
    ''' Duration, 11 ItemURL, 12 PaymentMethods, 13 Paypal, 14 SearchTime, 15 ShippingCost, 16
    ''' ThumbURL, 17 ListingType, 18 GetItFast. The array must have at least 19 entries.
    ''' </summary>
    Private Sub AddSearchResult(ByVal SearchID As Long, ByVal lp As String())
        Dim tmp
        Dim strsql As String
        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic

        'Does ResultItem already exist for this search?

        strsql = "Select * from SearchResults where SearchID=" & CStr(SearchID) & " and Itemid='" & lp(0) & "'"
        ' This lookup runs on the raw ItemID, before the quote doubling below is applied.
        rs.Open(strsql)

        Dim i As Integer
        ' Doubles single quotes in all 19 values so they can sit inside SQL string literals; the
        ' array is changed in place, so the caller's lp is altered too.
        For i = 0 To 18
            lp(i) = Replace(lp(i), "'", "''")
        Next
        ' The SearchResults link row is added only once for each search and item pair; the Items
        ' row is then inserted or updated separately.
        If rs.EOF Then
            strsql = "INSERT INTO SearchResults([SearchID], [ItemID]) VALUES (" & SearchID.ToString & ",'" & lp(0) & "')"
            cnn.Execute(strsql, tmp)
        End If
        rs.Close()
        strsql = "Select * from items where Itemid='" & lp(0) & "'"
        rs.Open(strsql)
        If rs.EOF Then

            ' SubTitle's column and value are both left out when it is empty, so the two lists
            ' keep the same length. Numeric and boolean fields go in unquoted, and the values list
            ' takes lp(17) before lp(16) to follow the column order ListingType, ThumbURL.
            strsql = "INSERT INTO Items([ItemID],[Title]," & IIf(lp(2) <> "", "[SubTitle],", "") & "[CurrentPrice],[EndTime],[BidCount],[AutoPay],[BuyItNowPrice],[Country],[CurrencyId],[Duration],[ItemURL],[PaymentMethods],[Paypal],[SearchTime],[ShippingCost],[ListingType],[ThumbURL],[GetItFast])" & _
                     " VALUES (" & _
                     "'" & lp(0) & "'," & _
                     "'" & lp(1) & "'," & _
                     IIf(lp(2) <> "", "'" & lp(2) & "',", "") & _
                     lp(3) & "," & _
                     "'" & lp(4) & "'," & _
                     lp(5) & "," & _
                     lp(6) & "," & _
                     lp(7) & "," & _
                     "'" & lp(8) & "'," & _
                     "'" & lp(9) & "'," & _
                     Mid(lp(10), 6) & "," & _
                     "'" & lp(11) & "'," & _
                     "'" & lp(12) & "'," & _
                     lp(13) & "," & _
                     "'" & lp(14) & "'," & _
                     lp(15) & "," & _
                     "'" & lp(17) & "'," & _
                     "'" & lp(16) & "'," & _
                     "" & lp(18) & "" & _
                     ")"


            cnn.Execute(strsql, tmp)
            ' The thumbnail is downloaded only when the item is first inserted, not when an
            ' existing item is updated.
            If lp(16) <> "" And DownloadPics Then
                DownFile(lp(16))

            End If
        Else
            ' Updates every field of an existing item, but SubTitle and ThumbURL are overwritten
            ' only when the new value is non-empty, so earlier values survive a blank download.
            strsql = "UPDATE items Set " & _
                 "[Title]='" & lp(1) & "'" & _
                 IIf(lp(2) <> "", ",SubTitle='" & lp(2) & "'", "") & _
                 ",CurrentPrice=" & lp(3) & _
                 ",EndTime=" & "'" & lp(4) & "'" & _
                 ",BidCount=" & lp(5) & "" & _
                 ",AutoPay=" & lp(6) & "" & _
                 ",BuyItNowPrice=" & lp(7) & "" & _
                 ",Country=" & "'" & lp(8) & "'" & _
                 ",[CurrencyId]=" & "'" & lp(9) & "'" & _
                 ",Duration=" & Mid(lp(10), 6) & "" & _
                 ",ItemURL=" & "'" & lp(11) & "'" & _
                 ",PaymentMethods=" & "'" & lp(12) & "'" & _
                 ",Paypal=" & lp(13) & _
                 ",SearchTime=" & "'" & lp(14) & "'" & _
                 ",ShippingCost=" & lp(15) & _
                ",ListingType=" & "'" & lp(17) & "'" & _
                IIf(lp(16) <> "", ",ThumbURL='" & lp(16) & "'", "") & _
                ",GetItFast=" & "" & lp(18) & "" & _
                 " WHERE (Itemid='" & lp(0) & "')"


            cnn.Execute(strsql, tmp)
        End If
        rs.Close()

    End Sub


    ''' <summary>
    ''' Re-queries the API for a stored search and saves every returned listing under that search's
    ''' id through AddSearchResult. When the search string is not stored, nothing is fetched.
    ''' </summary>
    Private Sub GetModSearchResults(ByVal SearchStr As String)

        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic

        Dim cgs As New cGetSearchResults
        Dim initialsearchtime As Date
        Dim i As Integer
        Dim id As Long

        Dim sql = "Select * from Searches where SearchString='" & Replace(SearchStr, "'", "''") & "'  and searches.userid =" & CurrentUserID.ToString
        rs.Open(sql)

        If Not rs.EOF Then
            initialsearchtime = rs.Fields("LastSearchTime").Value
            id = rs.Fields("SearchID").Value
            rs.Close()

            ' The start time passed to the API is set to 30 days before now, replacing the
            ' LastSearchTime value read from the row above.
            initialsearchtime = DateAdd(DateInterval.Day, -30, Now)
            cgs.Context = Context
            SearchString = SearchStr
            CategoryID = 0
            Dim res As cGetSearchResults.ResultsType = cgs.GetSearchResults(SearchString, False, False, False, 0, 0, "", SearchSortOrderCodeType.SortByEndDate, initialsearchtime, True, 1)

            ' Index 20 gives 21 slots; AddSearchResult reads positions 0 through 18.
            Dim lp(20) As String
            If res.NoResults = 0 Then
                ShowProgressLabel("No Results")
                Exit Sub

            Else
                bCancel = False
                i = 0
                While i < res.NoResults And Not bCancel
                    ' DoEvents keeps the form responsive during the download and lets a button
                    ' click set bCancel to stop the loop between items.
                    SPB.Value = i
                    Application.DoEvents()
                    Dim Item As eBay.Service.Core.Soap.ItemType = res.Items(i).Item
                    lp(0) = Item.ItemID
                    lp(1) = Item.Title
                    lp(2) = Item.SubTitle
                    lp(3) = Item.SellingStatus.CurrentPrice.Value
                    ' EndTime is converted to UTC before it is turned into text for the database.
                    lp(4) = Item.ListingDetails.EndTime.ToUniversalTime
                    lp(5) = Item.SellingStatus.BidCount
                    lp(6) = Item.AutoPay
                    lp(7) = Item.BuyItNowPrice.Value
                    ' The country code AF is stored as an empty string; every other country is
                    ' stored by its enum name.
                    If Not Item.Country = eBay.Service.Core.Soap.CountryCodeType.AF Then lp(8) = Item.Country.ToString Else lp(8) = ""
                    lp(9) = Item.SellingStatus.CurrentPrice.currencyID.ToString
                    ' With no duration, Mid(lp(10), 6) in AddSearchResult leaves NULL.
                    If Not Item.ListingDuration Is Nothing Then lp(10) = Item.ListingDuration.ToString Else lp(10) = "Days_NULL"
                    lp(11) = Item.ListingDetails.ViewItemURL
                    If Item.PaymentMethods IsNot Nothing Then
                        If Item.PaymentMethods.Count > 0 Then
                            ' Only the first payment method is kept.
                            lp(12) = Item.PaymentMethods.ToArray(0)
                        Else
                            lp(12) = ""
                        End If
                    Else
                        lp(12) = ""
                    End If
                    lp(13) = Item.PayPalEmailAddress
                    lp(14) = Now.ToUniversalTime.ToString
                    lp(15) = Item.ShippingDetails.DefaultShippingCost.Value
                    lp(16) = Item.PictureDetails.GalleryURL
                    lp(17) = Item.ListingType
                    lp(18) = Item.GetItFast
                    AddSearchResult(id, lp)
                    Item = Nothing
                    i = i + 1
                End While
            End If
        Else
            'No old searches that match
            rs.Close()
        End If
    End Sub

    Private Function ThumbFileName(ByVal url As String) As String
        Return Mid(url, url.LastIndexOfAny(New Char() {IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar, IO.Path.VolumeSeparatorChar}) + 2)
    End Function

    Private Function GetSearchString(ByVal instr As String) As String
        'wraps each word in % wildcards for SQL query: e.g. "good bike" becomes "%good%%bike%"
        Dim str = ""
        Dim strarray() As String
        Dim i As Integer
        ' Repeated spaces produce empty words, so "a  b" becomes "%a%%%%b%".
        strarray = Split(instr, " ")
        For i = 0 To UBound(strarray)
            str &= "%" & strarray(i) & "%"
        Next
        Return str

    End Function

    ''' <summary>
    ''' Builds SearchExtras from the Buy It Now and Get It Fast flags; when both are set, both
    ''' clauses are ANDed onto the query.
    ''' </summary>
    Private Sub MakeSearchString()
        SearchExtras = ""
        If BuyItNowSelected Then
            SearchExtras &= " and ((ListingType='StoresFixedPrice') or (ListingType='FixedPriceItem')) "
        End If
        If GetItFastSelected Then
            SearchExtras &= " and (Getitfast=true) "
        End If
    End Sub

    'Progress bar and Label
    Private Sub ShowProgressLabel(ByVal instr As String)
        lblProgress.Visible = True
        lblProgress.Text = instr
    End Sub

    ''' <summary>
    ''' Shows the progress bar and starts it at 0 with the given maximum.
    ''' </summary>
    Private Sub InitiateProgress(ByVal MaxValue As Integer)
        SPB.Visible = True
        SPB.Value = 0
        SPB.Maximum = MaxValue
    End Sub


    ''' <summary>
    ''' Fills the grid from a live API response, showing one row per listing that is still running,
    ''' or per every listing when chkShowEnded is checked.
    ''' </summary>
    Public Sub FillSearchGrid(ByVal res As cGetSearchResults.ResultsType, Optional ByVal pagenum As Integer = 1)

        XPTable.TableModel.Rows.Clear()
        ' The generation token taken here is compared on every pass; when DoEvents lets another
        ' fill start, that fill increments FillGeneration and this loop ends at its next check.
        FillGeneration += 1
        Dim myFill As Integer = FillGeneration
        Application.DoEvents()

        Dim i As Integer
        Dim iconPath As String
        Dim ts As TimeSpan

        If res.NoResults > 0 Then

            TotalNumResults = res.TotalNumEntries

            Dim NumPages As Integer

            Dim NumEntries As Integer = CInt(cmbNumEntries.Text)

            ' Ceiling division: 120 results at 25 per page give 120 \ 25 + 1 = 5 pages; 100
            ' results give 4 + 1 = 5, and because 100 Mod 25 is 0 the count is reduced to 4.
            NumPages = TotalNumResults \ NumEntries + 1
            If TotalNumResults Mod NumEntries = 0 Then
                NumPages = NumPages - 1
            End If
            lblPage.Text = CurrentPageNum.ToString & " / " & NumPages

            lblNumMatches.Text = TotalNumResults.ToString

            Dim row_idx As Integer = 0
            i = 0
            ' Clearing bCancel here means an older grid fill is stopped by the generation check,
            ' not by bCancel.
            bCancel = False
            While (i < res.NoResults) And (bCancel = False) And (myFill = FillGeneration)

                Dim Item As eBay.Service.Core.Soap.ItemType = res.Items(i).Item
                Try

                    ' Ten slots, one per grid column, so the indexes match the layout set in
                    ' InitializeTable.
                    Dim stringArr(9) As String
                    Dim buyitnow As Boolean
                    Dim loadpic As Boolean
                    stringArr(0) = ""
                    stringArr(1) = Item.Title
                    If Item.SubTitle IsNot Nothing Then stringArr(1) += vbLf & Item.SubTitle
                    buyitnow = False
                    Dim ListingType = Item.ListingType.ToString
                    ' Fixed-price listings show their current price as the Buy It Now price.
                    ' Auctions with a Buy It Now price and no bids show the current price, a blank
                    ' line, then the BIN price. Listing types that are neither leave the price
                    ' cell empty.
                    If ListingType = "FixedPriceItem" Or ListingType = "StoresFixedPrice" Then


                        stringArr(3) = CurrencyString(Item.SellingStatus.CurrentPrice.currencyID) & Format(Item.SellingStatus.CurrentPrice.Value, "0.00")
                        buyitnow = True
                    ElseIf ListingType = "Chinese" Or ListingType = "Dutch" Then

                        If Not (Item.BuyItNowPrice Is Nothing) And Item.SellingStatus.BidCount = 0 Then 'Could this be a reserve not met auction?
                            stringArr(3) = CurrencyString(Item.SellingStatus.CurrentPrice.currencyID) & Format(Item.SellingStatus.CurrentPrice.Value, "0.00") & vbLf & vbLf & CurrencyString(Item.SellingStatus.CurrentPrice.currencyID) & Format(Item.BuyItNowPrice.Value, "0.00")
                            buyitnow = True
                        Else
                            stringArr(3) = CurrencyString(Item.SellingStatus.CurrentPrice.currencyID) & Format(Item.SellingStatus.CurrentPrice.Value, "0.00")
                        End If

                    End If

                    stringArr(4) = GetTimeDiff(Item.ListingDetails.EndTime.ToUniversalTime)

                    stringArr(6) = ""
                    stringArr(7) = Item.ItemID
                    stringArr(8) = ""
                    stringArr(9) = Item.ListingDetails.ViewItemURL


                    ' GetTimeDiff yields "Ended" for finished listings. Skipped listings add no
                    ' row, so row_idx tracks grid rows while i tracks positions in the response.
                    If stringArr(4) <> "Ended" Or chkShowEnded.Checked Then

                        XPTable.BeginUpdate()

                        Dim lav As New XPTable.Models.Row(stringArr)
                        TableModel1.RowHeight = 50
                        TableModel1.Rows.Add(lav)


                        If Not Item.PictureDetails.GalleryURL Is Nothing Then
                            ' Without caching, each picture is fetched on every fill. With
                            ' caching, a file already in Thumbs is reused; otherwise the picture
                            ' is downloaded and saved for next time. Any failure shows the small
                            ' placeholder icon.
                            If Not DownloadPics Then
                                Dim picURL = Item.PictureDetails.GalleryURL
                                Try
                                    TableModel1(row_idx, 0).Image = ImageDownload(picURL)

                                Catch ex As Exception
                                    TableModel1(row_idx, 0).Image = My.Resources.iconPic_20x20
                                End Try

                            Else
                                iconPath = ImagePath & "\Thumbs\" & ThumbFileName(Item.PictureDetails.GalleryURL)

                                ' Dir returns an empty string when the cached file does not exist.
                                If Dir(iconPath, FileAttribute.Normal) <> "" Then
                                    Try
                                        TableModel1(row_idx, 0).Image = New Bitmap(iconPath)
                                    Catch ex As Exception
                                        TableModel1(row_idx, 0).Image = My.Resources.iconPic_20x20
                                    End Try
                                Else
                                    'Download and save
                                    Try
                                        Dim picURL = Item.PictureDetails.GalleryURL
                                        TableModel1(row_idx, 0).Image = ImageDownload(picURL)
                                        TableModel1(row_idx, 0).Image.Save(iconPath)
                                    Catch ex As Exception
                                        TableModel1(row_idx, 0).Image = My.Resources.iconPic_20x20
                                    End Try
                                End If

                            End If

                        End If
                        If buyitnow Then
                            iconPath = ImagePath & "\images\bin_15x54.gif"
                            Try
                                ' Fixed-price rows show only the BIN icon; auction rows that offer
                                ' Buy It Now also show "-" in place of a bid count.
                                If ListingType = "FixedPriceItem" Or ListingType = "StoresFixedPrice" Then
                                    TableModel1(row_idx, 2).Image = New Bitmap(iconPath)
                                Else
                                    TableModel1(row_idx, 2).Image = New Bitmap(iconPath)
                                    TableModel1(row_idx, 2).Text = "-"
                                End If
                            Catch ex As Exception
                            End Try
                        Else
                            iconPath = ImagePath & "\images\blank_1x54.gif"
                            Try
                                TableModel1(row_idx, 2).Image = New Bitmap(iconPath)
                                TableModel1(row_idx, 2).Text = Item.SellingStatus.BidCount.ToString
                            Catch ex As Exception

                            End Try

                        End If

                        ' Every row gets the bid button in column 6; XPTable_Click opens the item
                        ' page when that column is clicked.
                        TableModel1(row_idx, 6).Image = New Bitmap(ImagePath & "\images\bidnow.gif")

                        ' The Tag records the watch state as 1 or 0, and XPTable_Click reads it to
                        ' decide whether a click adds or removes the item.
                        If IsInWatchList(stringArr(7)) Then
                            TableModel1(row_idx, 8).Image = New Bitmap(ImagePath & "\images\watchnowsel.gif")
                            TableModel1(row_idx, 8).Tag = 1
                        Else
                            TableModel1(row_idx, 8).Image = New Bitmap(ImagePath & "\images\watchnow.gif")
                            TableModel1(row_idx, 8).Tag = 0
                        End If
                        row_idx += 1
                        XPTable.EndUpdate()
                        Application.DoEvents()
                    End If
                Catch ex As Exception
                    row_idx = row_idx
                    i = i
                End Try
                i = i + 1
                Item = Nothing
            End While

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the icon view: disposes the old item controls, updates the page and match labels
    ''' the same way as the grid, then adds one ctlItemView per returned listing, wired to the click
    ''' and watch-list handlers.
    ''' </summary>
    Private Sub LoadFlowPanel(ByVal res As cGetSearchResults.ResultsType)

        Dim rsSearchResults As New Recordset

        Dim ItemView As ctlItemView

        FlowPanel.Visible = False


        ' Runs backwards because disposing a control removes it from FlowPanel.Controls, which
        ' would shift the indexes of the controls still to be disposed.
        For ctlIdx As Integer = FlowPanel.Controls.Count - 1 To 0 Step -1
            FlowPanel.Controls(ctlIdx).Dispose()
        Next


        FlowPanel.Controls.Clear()
        FlowPanel.Visible = True

        Dim NumItems As Integer = res.NoResults
        Dim NumPages As Integer
        Dim NumEntries As Integer

        TotalNumResults = res.TotalNumEntries

        NumEntries = CInt(cmbNumEntries.Text)

        ' Same ceiling division as the grid fill: 51 results at 50 per page give 2 pages.
        NumPages = TotalNumResults \ NumEntries + 1
        If TotalNumResults Mod NumEntries = 0 Then
            NumPages = NumPages - 1

        End If
        lblPage.Text = CurrentPageNum.ToString & " / " & NumPages

        lblNumMatches.Text = TotalNumResults.ToString

        Dim i As Integer = 0

        Dim s As String

        While i < NumItems

            Dim Item As eBay.Service.Core.Soap.ItemType = res.Items(i).Item
            Try

                ItemView = New ctlItemView

                ItemView.p_CurrencyId = Item.SellingStatus.CurrentPrice.currencyID

                ItemView.Name = "ItemView" & i.ToString

                ItemView.p_itemTitle = Item.Title

                If Item.ShippingDetails.DefaultShippingCost IsNot Nothing Then
                    ItemView.p_Shipping = Item.ShippingDetails.DefaultShippingCost.Value
                Else
                    ItemView.p_Shipping = 0
                End If
                ' Fixed-price items first take their current price as the BIN price; a
                ' BuyItNowPrice object checked next replaces that value.
                If Item.ListingType = ListingTypeCodeType.FixedPriceItem Or Item.ListingType = ListingTypeCodeType.StoresFixedPrice Then
                    ItemView.p_BinPrice = Item.SellingStatus.CurrentPrice.Value
                    ItemView.p_BinItem = True
                End If
                If Not Item.BuyItNowPrice Is Nothing Then
                    ' Once an auction has bids and a positive BIN price, the BIN price is set to
                    ' 0, which the control treats as no Buy It Now.
                    If Item.SellingStatus.BidCount > 0 And (Item.BuyItNowPrice.Value) > 0 Then  'Could this be a reserve not met auction?
                        ItemView.p_BinPrice = 0
                    Else
                        ItemView.p_BinPrice = Item.BuyItNowPrice.Value
                    End If

                End If


                ItemView.p_Price = Item.SellingStatus.CurrentPrice.Value
                ItemView.p_Bids = Item.SellingStatus.BidCount

                If Item.PictureDetails.GalleryURL IsNot Nothing Then

                    s = ImagePath & "\Thumbs\" & ThumbFileName(Item.PictureDetails.GalleryURL)

                    If IO.File.Exists(s) Then
                        Try
                            ItemView.p_picimage = New Bitmap(s)

                        Catch ex As Exception

                            ItemView.p_picimage = My.Resources.iconPic_20x20
                        End Try

                    Else
                        Try
                            Dim picURL = Item.PictureDetails.GalleryURL
                            ItemView.p_picimage = ImageDownload(picURL)
                            ItemView.p_picimage.Save(s)

                        Catch ex As Exception
                            ItemView.p_picimage = My.Resources.iconPic_20x20

                        End Try
                    End If
                End If



                ItemView.p_ItemId = Item.ItemID
                ItemView.p_watchitem = IsInWatchList(Item.ItemID)
                ItemView.p_viewitemURL = Item.ListingDetails.ViewItemURL
                ItemView.p_listingType = Item.ListingType
                If Item.SellingStatus.QuantitySoldSpecified Then ItemView.p_numSold = Item.SellingStatus.QuantitySold
                If Item.QuantityAvailableSpecified Then ItemView.p_numAvailable = Item.QuantityAvailable
                ItemView.p_EndTime = Item.ListingDetails.EndTime
                ItemView.p_ShadowColor = Color.AliceBlue


                ' A listing with no bids whose BIN price equals its current price is also shown as
                ' a BIN item; for example a price of 9.99 with a BIN of 9.99 and 0 bids.
                If ItemView.p_Bids = 0 And (ItemView.p_BinPrice = ItemView.p_Price) Then ItemView.p_BinItem = True

                AddHandler ItemView.ControlClicked, AddressOf ItemClicked
                AddHandler ItemView.RemoveClicked, AddressOf WatchRemove
                AddHandler ItemView.AddClicked, AddressOf WatchAdd

                ' Start is called only after every property has been set and the handlers are
                ' attached.
                ItemView.Start()


                FlowPanel.Controls.Add(ItemView)


            Catch ex As Exception

            End Try

            i = i + 1
            Application.DoEvents()
            Item = Nothing

        End While

    End Sub
    ''' <summary>
    ''' The control raises numeric item ids; the watch-list functions take them as strings.
    ''' </summary>
    Private Sub WatchAdd(ByVal itemid As Long)
        Call cWatchList.AddItemToWatchList(itemid.ToString)
    End Sub

    Private Sub WatchRemove(ByVal itemid As Long)
        Call cWatchList.removeitemfromwatchlist(itemid.ToString)

    End Sub
    ''' <summary>
    ''' Opens the item in a web window whose address is built by MakeURL from the item id; the
    ''' itemURL argument raised by the control is not used.
    ''' </summary>
    Private Sub ItemClicked(ByVal itemid As Long, ByVal itemURL As String)

        Dim frm As New frmWebWindow
        frm.p_intervaltimer = [Global].WebWindowRefreshTime
        frm.SetItemId = itemid.ToString

        frm.SetViewItemURL = MakeURL(itemid)
        frm.Show()
    End Sub
    ''' <summary>
    ''' Fetches and shows a page for the text in cmbPreviousSearches; empty text does nothing.
    ''' </summary>
    Private Sub DoSearch()

        FlowPanel.Focus()
        If cmbPreviousSearches.Text = "" Then Exit Sub
        ' Setting bCancel stops an older stored-results fill or download that is still looping; a
        ' new grid fill resets it, and the generation check then ends an older grid fill.
        bCancel = True
        TableModel1.Rows.Clear()
        Dim res As cGetSearchResults.ResultsType = GetSearchResults(cmbPreviousSearches.Text)

        FillSearch(res)

    End Sub

    ''' <summary>
    ''' Shows only one of the two views, chosen by radIcons, and fills it from the same response.
    ''' </summary>
    Private Sub FillSearch(ByVal res As cGetSearchResults.ResultsType)

        If radIcons.Checked Then
            FlowPanel.Visible = True
            XPTable.Visible = False

            LoadFlowPanel(res)

        Else
            FlowPanel.Visible = False
            XPTable.Visible = True

            FillSearchGrid(res)
        End If

    End Sub


    ''' <summary>
    ''' A new search always starts again at page 1.
    ''' </summary>
    Private Sub SearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        CurrentPageNum = 1
        DoSearch()

    End Sub

    ''' <summary>
    ''' Builds the search criteria from the form's controls and asks the API for a single page,
    ''' CurrentPageNum, of cmbNumEntries results.
    ''' </summary>
    Private Function GetSearchResults(ByVal SearchStr As String) As cGetSearchResults.ResultsType

        Dim catid As Integer
        Dim cgs As New cGetSearchResults
        cgs.Context = Context
        SearchString = SearchStr
        CategoryID = 0
        ' Non-numeric text in the page-size box falls back to 25 per page.
        cgs.m_entriesperpage = IIf(IsNumeric(cmbNumEntries.Text), CInt(cmbNumEntries.Text), 25)
        cgs.ReturnAllResults = False
        cgs.MaxPages = 1

        Dim sType As cGetSearchResults.SearchType

        sType.PriceRange = chkItemsPriced.Checked

        ' The price bounds are set only when the range box is checked, and each bound only when
        ' its text is numeric; otherwise it keeps its default value.
        If chkItemsPriced.Checked Then
            If IsNumeric(txtFromPrice.Text) Then sType.PriceFrom = CSng(txtFromPrice.Text)
            If IsNumeric(txtToPrice.Text) Then sType.PriceTo = CSng(txtToPrice.Text)
        End If

        ' The selected category's item data becomes the category filter, so "All Categories"
        ' passes 0.
        catid = cmbCategory.SelectedItem.itemdata.ToString


        sType.Category = catid
        sType.SearchDescription = chkSearchDescriptions.Checked

        sType.BuyItNow = chkBuyItNow.Checked
        sType.PaypalOnly = chkPayPal.Checked
        sType.SearchSortOrder = SearchSortOrderCodeType.SortByEndDate
        sType.GetItFast = chkGetItFast.Checked


        '
        'Get search results
        '
        Dim res As cGetSearchResults.ResultsType = cgs.GetSearchResults2(SearchString, sType, Now, False, CurrentPageNum)


        Return res

    End Function

    ''' <summary>
    ''' Refresh: downloads fresh listings for the stored search, then redraws the grid from the
    ''' database. The button is disabled while this runs so it cannot be started again from within
    ''' the DoEvents calls.
    ''' </summary>
    Private Sub HoverGradientButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        ShowProgressLabel("Starting check for updates")

        btnRefresh.Enabled = False

        GetModSearchResults(cmbPreviousSearches.Text)
        FillSearchGrid(CheckSearchStringExists(cmbPreviousSearches.Text))

        ShowProgressLabel("Updates downloaded, modified listings shown")

        btnRefresh.Enabled = True

    End Sub
    ''' <summary>
    ''' Returns the SearchID of the first stored search with this exact string for the current user,
    ''' or -1 when there is none.
    ''' </summary>
    Private Function CheckSearchStringExists(ByVal SrchString As String) As Integer

        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic

        Dim sql As String

        sql = "Select * from Searches where SearchString='" & Replace(SrchString, "'", "''") & "' and userid=" & CurrentUserID
        rs.Open(sql)

        If Not rs.EOF Then
            CheckSearchStringExists = CInt(rs.Fields("SearchID").Value)
        Else
            CheckSearchStringExists = -1
        End If
        rs.Close()

    End Function

    ''' <summary>
    ''' A different stored search resets paging to page 1 of 1 until the next search and reloads the
    ''' sub-search list for it.
    ''' </summary>
    Private Sub cmbPreviousSearches_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CurrentPageNum = 1
        lblPage.Text = CurrentPageNum.ToString & " / 1"

        LoadSubSearchCombo()

    End Sub

    ''' <summary>
    ''' Checking the box removes the end-time filter; clearing it rebuilds the filter from the
    ''' current local time. The grid is then refilled from the stored results of the selected
    ''' search.
    ''' </summary>
    Private Sub chkShowEnded_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkShowEnded.Checked Then
            SQLAdd = ""
        Else
            SQLAdd = " AND (Endtime > #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) "
        End If

        FillSearchGrid(CheckSearchStringExists(cmbPreviousSearches.Text))


    End Sub

    Private Sub HoverButtonBand2_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Handles clicks on the grid's focused cell: column 6 opens the item page, column 8 toggles
    ''' watch-list membership, and other columns do nothing.
    ''' </summary>
    Private Sub XPTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XPTable.Click
        ' Get the row and column of the focused cell

        Dim RowIndex As Integer = XPTable.FocusedCell.Row
        Dim Col As Integer = XPTable.FocusedCell.Column
        ' A negative row index means no row has focus, for example after a click on the header or
        ' on empty space.
        If RowIndex < 0 Then Exit Sub


        ' The item id comes from the hidden column 7 filled by the grid fills.
        Dim itemid As String = TableModel1.Rows(RowIndex).Cells(7).Text

        If Col = 6 Then
            Dim frm As New frmWebWindow
            frm.p_intervaltimer = [Global].WebWindowRefreshTime
            frm.SetItemId = itemid.ToString
            frm.SetViewItemURL = MakeURL(itemid)
            frm.Show()
        ElseIf Col = 8 Then
            'watchlist column clicked
            If TableModel1(RowIndex, 8).Tag = 0 Then
                AddItemToWatchList(itemid)
                XPTable.BeginUpdate()
                TableModel1(RowIndex, 8).Image = New Bitmap(ImagePath & "\images\watchnowsel.gif")
                TableModel1(RowIndex, 8).Tag = 1
                XPTable.EndUpdate()

            Else
                removeitemfromwatchlist(itemid)
                XPTable.BeginUpdate()
                TableModel1(RowIndex, 8).Image = New Bitmap(ImagePath & "\images\watchnow.gif")
                TableModel1(RowIndex, 8).Tag = 0
                XPTable.EndUpdate()

            End If
        End If
    End Sub


    ''' <summary>
    ''' Moves to the next page only when one exists; with 120 results at 25 per page there are 5
    ''' pages, so page 5 goes no further.
    ''' </summary>
    Private Sub btnNextPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextPage.Click

        Dim NumPages = TotalNumResults \ CInt(cmbNumEntries.Text) + 1
        If TotalNumResults Mod CInt(cmbNumEntries.Text) = 0 Then NumPages = NumPages - 1
        If CurrentPageNum < NumPages Then
            ' Any running fill is told to stop and the grid is emptied before the next page is
            ' requested.
            bCancel = True
            TableModel1.Rows.Clear()


            CurrentPageNum = CurrentPageNum + 1

            Dim res As cGetSearchResults.ResultsType = GetSearchResults(cmbPreviousSearches.Text)

            FillSearch(res)

        End If

    End Sub

    Private Sub btnPreviousPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviousPage.Click

        ' The page number never drops below 1.
        If CurrentPageNum > 1 Then
            bCancel = True
            TableModel1.Rows.Clear()
            CurrentPageNum = CurrentPageNum - 1
            Dim res As cGetSearchResults.ResultsType = GetSearchResults(cmbPreviousSearches.Text)

            FillSearch(res)

        End If

    End Sub


    Private Sub cmbCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim catid As Integer
        catid = CInt(cmbCategory.SelectedItem.itemdata)

    End Sub

    ''' <summary>
    ''' Mirrors the checkbox into BuyItNowSelected for stored-results queries; live searches read
    ''' chkBuyItNow directly in GetSearchResults.
    ''' </summary>
    Private Sub chkBuyItNow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBuyItNow.CheckedChanged
        If chkBuyItNow.Checked = True Then
            BuyItNowSelected = True
        Else
            BuyItNowSelected = False
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the checkbox into GetItFastSelected, which MakeSearchString turns into a Getitfast
    ''' clause.
    ''' </summary>
    Private Sub chkGetItFast_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGetItFast.CheckedChanged
        If chkGetItFast.Checked = True Then
            GetItFastSelected = True
        Else
            GetItFastSelected = False
        End If

    End Sub

    ''' <summary>
    ''' Starts the same watch-list processing that runs when the form closes.
    ''' </summary>
    Private Sub btnAddToWatchList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToWatchList.Click

        Dim th = New cProThreads
        th.context = Context
        th.ProcessWatchList()

    End Sub

    Private Sub cmbPreviousSearches_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPreviousSearches.KeyDown
        ' Enter in the search box behaves like the search button, starting again at page 1.
        If e.KeyValue = Keys.Enter Then

            CurrentPageNum = 1
            DoSearch()
        End If

    End Sub


End Class
