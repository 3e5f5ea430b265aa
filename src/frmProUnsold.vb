' Lists unsold listings in a grid, reloaded for the period picked in the toolbar combo. FormLoad
' fills the period choices and builds the columns, then sets the combo index, whose change event
' calls Bind. Bind clears the rows, gets a recordset for the period from cSellingCalls and hands
' it to RedoTable, which passes each record to UpdateRow. Rows ticked in the first column are
' gathered for relisting. A one-minute timer refreshes the status control and rebinds only while
' nothing is ticked, so the user's ticks are not wiped.
Option Explicit On
Imports XPTable.Models
Public Class frmProUnsold
    ''' <summary>
    ''' Shared between Bind, which fills it, and RedoTable, which reads it to the end and closes it,
    ''' so each reload must fetch a fresh recordset first.
    ''' </summary>
    Private RS As ADODB.Recordset
    ''' <summary>
    ''' Member order must match the column order in InitializeTable, because these values index both
    ''' the grid columns and UpdateRow's Items array.
    ''' </summary>
    Private Enum ColDefs
        cSelect
        cImg
        cItemId
        cTitle
        cEndDate
        cQuantity
        cQuantityRemaining
        cHighBid
        cBids
        cNumWatchers

    End Enum
    Private Sub InitializeTable()
        Me.XPTable.BeginInit()
        ' Columns are added in ColDefs order; the first is the tick box used by GetNumSelected and
        ' the relist handler.
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.CheckBoxColumn("P", 20, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Status", 20, False))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemId", 20, False))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 350, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.DateTimeColumn("End Date", 75, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Qty", 60, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Qty Rem.", 60, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("High Bid", 60, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Bids", 60, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Watchers", 60, True))

        ' End dates show as day, short month name and two-digit year, and cannot be edited.
        Me.ColumnModel1.Columns(ColDefs.cEndDate).Format = String.Format("dd-MMM yy")
        Me.ColumnModel1.Columns(ColDefs.cEndDate).Editable = False
        Me.TableModel1.Table.BackColor = Color.Azure
        Me.TableModel1.Table.AlternatingRowColor = Color.LightCyan
        Me.TableModel1.Table.ForeColor = Color.Black
        Me.TableModel1.Table.Font = New Font("Tahoma", 7, FontStyle.Regular)
        Me.TableModel1.RowHeight = 25
        Me.XPTable.EditStartAction = Global.XPTable.Editors.EditStartAction.CustomKey
        Me.XPTable.EndInit()
    End Sub


    ''' <summary>
    ''' Builds one row from the recordset's current record and places it by item id. A match
    ''' replaces that row at the same index; otherwise the row is appended. For example, with three
    ''' rows and a match at index 1, RowNum is 1; with no match, RowNum is 3.
    ''' </summary>
    Private Sub UpdateRow(ByVal RS As ADODB.Recordset)
        Dim i As Integer
        ' Bounds 0 to 9 give ten slots, one per ColDefs member.
        Dim Items(9) As String
        Dim RowNum As Integer = 0
        Dim highbid, time As Single
        highbid = 0
        time = 0
        Dim locRow As XPTable.Models.Row
        Me.XPTable.BeginUpdate()

        Items(ColDefs.cSelect) = ""
        Items(ColDefs.cImg) = ""
        Items(ColDefs.cItemId) = RS.Fields("ListingID").Value
        Items(ColDefs.cTitle) = RS.Fields("Title").Value
        Items(ColDefs.cBids) = RS.Fields("BidCount").Value

        Items(ColDefs.cNumWatchers) = RS.Fields("WatchCount").Value
        ' Left empty here; the real end time is set through Data once the row is in the table.
        Items(ColDefs.cEndDate) = ""
        ' The currency prefix is looked up from the listing's currency id, and the price has two
        ' decimals, so 12.5 becomes the prefix followed by "12.50".
        Items(ColDefs.cHighBid) = mSiteInfo.CurrencyString(RS.Fields("CurrencyId").Value) & Format((RS.Fields("CurrentPrice").Value), "0.00")
        Items(ColDefs.cQuantity) = RS.Fields("OriginalQuantity").Value
        Items(ColDefs.cQuantityRemaining) = RS.Fields("QuantityRemaining").Value
        locRow = New XPTable.Models.Row(Items)

        Dim bFound As Boolean = False
        ' After Exit For, i still holds the matching row's index, which the Else branch uses.
        For i = 0 To Me.XPTable.RowCount - 1
            If TableModel1(i, ColDefs.cItemId).Text = Items(ColDefs.cItemId) Then
                bFound = True
                Exit For
            End If
        Next
        If Not bFound Then
            TableModel1.Rows.Add(locRow)
            RowNum = TableModel1.Rows.Count - 1
        Else
            RowNum = i
            TableModel1.Rows.RemoveAt(i)
            TableModel1.Rows.Insert(i, locRow)
        End If
        TableModel1(RowNum, ColDefs.cEndDate).Data = RS.Fields("EndTime").Value

        Me.XPTable.TableModel(RowNum, ColDefs.cTitle).WordWrap = False
        Me.XPTable.EndUpdate()
    End Sub
 
    ''' <summary>
    ''' Reads from the recordset's current position to EOF, one UpdateRow per record, then closes
    ''' it.
    ''' </summary>
    Private Sub RedoTable()
        'reload
        While Not RS.EOF

            UpdateRow(RS)
            RS.MoveNext()

        End While
        RS.Close()
    End Sub


    Private Sub ActionOnClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles XPTable.Click

        Dim frmWebWindow As frmWebWindow
        Dim ItemId As String
        ' Only a click on the item id cell of a real row opens the item in a new web window.
        Dim row As Integer = Me.XPTable.FocusedCell.Row
        Dim col As Integer = Me.XPTable.FocusedCell.Column
        ItemId = ""
        If row > -1 And col = ColDefs.cItemId Then
            ItemId = Me.TableModel1(row, ColDefs.cItemId).Text
            frmWebWindow = New frmWebWindow
            frmWebWindow.SetItemId = ItemId
            frmWebWindow.SetViewItemURL = MakeURL(ItemId)
            frmWebWindow.p_intervaltimer = 0
            frmWebWindow.Show()
        End If
    End Sub


    Private Sub FormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim l_head As New XPTable.Renderers.GradientHeaderRenderer

        Me.XPTable.HeaderRenderer = l_head
        Dim cbo30 As New ComboListBox("Last 30 Days", -30)
        Dim cbo60 As New ComboListBox("Last 60 Days", -60)
        Dim cbo90 As New ComboListBox("Last 90 Days", -90)
        Dim cboAll As New ComboListBox("All Time", -1)

        tscboPeriod.Items.Clear()
        tscboPeriod.Items.Add(cbo30)
        tscboPeriod.Items.Add(cbo60)
        tscboPeriod.Items.Add(cbo90)
        tscboPeriod.Items.Add(cboAll)

        InitializeTable()
        ' Changing the index from none to the first item raises SelectedIndexChanged, which runs
        ' the first Bind. The columns must already exist, so InitializeTable runs before this.
        tscboPeriod.SelectedIndex = 0
        ' 60000 ms is one tick per minute.
        tmrUpdate.Interval = 60000
        tmrUpdate.Enabled = True

        CtlProStatusSelling1.Context = cContext.Context
        Me.CtlProStatusSelling1.RefreshStatus()
        Return
    End Sub

    Public Sub Bind()
        tsl1.Text = "Unsold Items"

        Me.XPTable.TableModel.Rows.Clear()

        ' Passes the chosen period's itemdata to the selling calls, e.g. -30 for "Last 30 Days" or
        ' -1 for "All Time".
        Dim cs As New cSellingCalls(CType(tscboPeriod.SelectedItem.itemdata, Int32))

        RS = cs.GetUnSoldItems
        SetMenu()
        RedoTable()

    End Sub

    Private Sub tscboPeriod_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscboPeriod.SelectedIndexChanged
        Me.XPTable.TableModel.Rows.Clear()
        Bind()
    End Sub

    ''' <summary>
    ''' Adds the item id of every ticked row to the relist form, then shows that form modally.
    ''' </summary>
    Private Sub tsmiRelist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRelist.Click

        Dim frmRelistItem As New frmProRelist
        frmRelistItem.Context = cContext.Context
        Dim itemId As String

        For i As Integer = 0 To XPTable.TableModel.Rows.Count - 1
            If (XPTable.TableModel(i, ColDefs.cSelect).Checked) Then
                itemId = TableModel1(i, ColDefs.cItemId).Text
                frmRelistItem.AddItem(itemId)
            End If
        Next
        frmRelistItem.ShowDialog()

    End Sub

    ''' <summary>
    ''' Empties the context menu and attaches it to the grid; its entries are added only on
    ''' right-click.
    ''' </summary>
    Private Sub SetMenu()
        cmsXPTable.Items.Clear()
        Me.XPTable.ContextMenuStrip = cmsXPTable
    End Sub

    Private Sub XPTable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles XPTable.MouseDown
        If e.Button = MouseButtons.Right Then
            ' The menu opens only for the AwaitingShipping or SoldItems selling entity. The relist
            ' entry is added only when at least one row is ticked; otherwise the menu opens empty.
            If CurrentSellingEntity = cEntities.SellingEntityType.AwaitingShipping = True Or CurrentSellingEntity = cEntities.SellingEntityType.SoldItems = True Then
                cmsXPTable.Items.Clear()
                If GetNumSelected() > 0 Then cmsXPTable.Items.Add("Relist Selected Items", Nothing, AddressOf tsmiRelist_Click)
                cmsXPTable.Show()
            End If
        End If
    End Sub

    Private Function GetNumSelected() As Int32

        Dim numselected As Int32 = 0
        For i As Integer = 0 To XPTable.TableModel.Rows.Count - 1

            If XPTable.TableModel(i, ColDefs.cSelect).Checked Then
                numselected += 1
            End If
        Next

        Return numselected
    End Function

    Private Sub tsbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click
        ' Runs both update calls in order with a Nothing argument, then rebinds once they return.
        Dim t As New cProThreads
        t.context = cContext.Context
        t.t_GetSelling(Nothing)
        t.t_CheckUnSoldItems(Nothing)

        Bind()
    End Sub

    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        ' While the user is being changed, the timer is switched off and this tick does nothing;
        ' nothing in this form turns the timer back on.
        If ChangeUserInProgress Then
            tmrUpdate.Enabled = False
            Exit Sub
        End If
        CtlProStatusSelling1.Context = cContext.Context
        Me.CtlProStatusSelling1.RefreshStatus()
        ' Rebinding clears every row, so it is skipped while any row is ticked, to keep the
        ' selection.
        If GetNumSelected() = 0 Then Bind()
    End Sub


End Class
