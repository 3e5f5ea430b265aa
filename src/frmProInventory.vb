' Shows the inventory products in an XPTable grid and lets the user view, edit, add and delete
' them. On load the grid columns are built, then filled from cInventory.GetProducts, then the
' product panel is shown and its three combos are filled. Clicking a row copies its product id
' into txtintProductId and loads that product into the panel. The captions of the two buttons act
' as the edit state: Edit/Save and Add New/Cancel. CurrentEntity decides which branch SaveAll,
' LoadAll and EnableGroup take. Right-clicking the grid builds a context menu for picking a
' template or deleting checked rows.
Imports XPTable
Imports XPTable.Models

Public Class frmProInventory

    ''' <summary>
    ''' Column indices for the grid, in the same order as the columns added in InitializeTable.
    ''' FillTable uses them as slots in its Item array, and the handlers use them as cell indices.
    ''' Reordering one without the other shifts every column.
    ''' </summary>
    Private Enum ColDefs
        cSelect

        cImg

        cProductId

        cProductName
        cCustomLabel
        cFolderName

        cAvailableToList
        cScheduled
        cActive
        cSold
        cUnsold

        cSuccessRatio
        cAverageSellingPrice

        cLastSubmitted
        cTemplateItem
        cRuleId
    End Enum
    ''' <summary>
    ''' Chooses which group box is shown. Only eProduct has branches in SaveAll, LoadAll and
    ''' EnableGroup, so under eAutomation those calls do nothing.
    ''' </summary>
    Private Enum EntityType
        eProduct
        eAutomation
    End Enum
    Private CurrentEntity As EntityType = EntityType.eProduct

    Private SelectedProduct As Integer = 0

    ''' <summary>
    ''' Returns the position of the first item whose itemdata equals id, or 0 (the "None" entry)
    ''' when none does. LoadTemplateRuleCombo puts "None" with id 0 first, so an id of 0 selects index 0.
    ''' </summary>
    Private Function GetComboIndex(ByVal id As Integer, ByVal cbo As ComboBox) As Integer
        Dim x As Integer
        For x = 0 To cbo.Items.Count - 1
            If cbo.Items(x).itemdata = id Then
                Exit For
            End If
        Next
        ' When no item matches, the For loop ends with x equal to Count. For items None(0), A(5),
        ' B(9), id 9 stops at x=2, while id 7 leaves x=3 and this resets it to 0.
        If x = cbo.Items.Count Then x = 0
        Return x
    End Function
    ''' <summary>
    ''' Rebuilds a cInventory from the id typed in txtintProductId and copies its fields into the
    ''' controls. CInt throws if the text is not numeric. The combos must already be filled by
    ''' LoadTemplateRuleCombo so each id can be matched to a position.
    ''' </summary>
    Private Sub LoadProduct()
        Dim p As cInventory
        Dim pid As Integer = CInt(txtintProductId.Text)
        p = New cInventory(pid)
        txtintProductId.Text = p.ProductId
        txtProductName.Text = p.ProductName
        txtdecAverageUnitCost.Text = p.AverageUnitCost
        chkAlertIfQuantityLessThan.Checked = p.RestockAlert
        txtintAlertLevel.Text = p.AlertLevel
        txtintAvailableToList.Text = p.AvailableToList
        txtNotes.Text = p.Memo

        cboTemplate.SelectedIndex = GetComboIndex(p.SavedItemId, cboTemplate)
        cboAutomationRule.SelectedIndex = GetComboIndex(p.AutomationId, cboAutomationRule)
        cboVendorName.SelectedIndex = GetComboIndex(p.VendorId, cboVendorName)
    End Sub
    ''' <summary>
    ''' Creates a cInventory for the current id, overwrites its fields from the controls and calls
    ''' Update. The id the object then reports is written back, and the grid is refilled. CDec and
    ''' CInt throw on non-numeric text because nothing validates it first.
    ''' </summary>
    Private Sub SaveProduct()
        Dim p As cInventory = New cInventory(CInt(txtintProductId.Text))

        p.ProductName = txtProductName.Text
        p.AverageUnitCost = CDec(txtdecAverageUnitCost.Text)
        p.RestockAlert = chkAlertIfQuantityLessThan.Checked
        p.AlertLevel = CInt(txtintAlertLevel.Text)
        p.Memo = txtNotes.Text
        p.AvailableToList = CInt(txtintAvailableToList.Text)
        ' The "None" entries carry itemdata 0, so an empty choice is stored as 0.
        p.SavedItemId = cboTemplate.SelectedItem.itemdata
        p.AutomationId = cboAutomationRule.SelectedItem.itemdata
        p.VendorId = cboVendorName.SelectedItem.itemdata
        p.Update()
        txtintProductId.Text = p.ProductId
        FillTable()
    End Sub
    ''' <summary>
    ''' Rebuilds each combo with a "None" entry at index 0 and itemdata 0, followed by the source
    ''' items, and resets the selection to None. GetComboIndex relies on that first entry when an id
    ''' is not found.
    ''' </summary>
    Private Sub LoadTemplateRuleCombo()
        Dim s As ComboListBox
        Dim r As ComboListBox
        Dim v As ComboListBox
        cboTemplate.Items.Clear()
        cboTemplate.Items.Add(New ComboListBox("None", 0))
        For Each s In cSavedItems.GetSavedItems
            cboTemplate.Items.Add(s)
        Next
        cboTemplate.SelectedIndex = 0

        cboAutomationRule.Items.Clear()
        cboAutomationRule.Items.Add(New ComboListBox("None", 0))
        For Each r In cAutomation.GetRules
            cboAutomationRule.Items.Add(r)
        Next
        cboAutomationRule.SelectedIndex = 0

        cboVendorName.Items.Clear()
        cboVendorName.Items.Add(New ComboListBox("None", 0))
        For Each v In cVendors.GetVendorPairs
            cboVendorName.Items.Add(v)
        Next
        cboVendorName.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Deletes the database record by id and then removes grid row RowNum. The rows after it move
    ''' up one place, so the caller must not advance its index after a delete.
    ''' </summary>
    Private Sub DeleteProduct(ByVal ProductId As Integer, ByVal RowNum As Integer)
        cnn.Execute("Delete * from Inventory where intProductId=" & ProductId.ToString)
        TableModel1.Rows.RemoveAt(RowNum)
    End Sub
    ''' <summary>
    ''' Opens the saved-item picker as a modal dialog and reads its SavedItemId after it closes.
    ''' Only a positive id changes the template selection.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseTemplate.Click
        Dim TempId As Integer
        Dim fLoadPrevious As New frmLoadPreviousItem
        fLoadPrevious.ShowDialog()
        TempId = fLoadPrevious.SavedItemId
        fLoadPrevious.Dispose()
        If TempId > 0 Then
            cboTemplate.SelectedIndex = GetIndex(TempId)
        End If
    End Sub
    Private Sub SaveAll()
        Select Case CurrentEntity
            Case EntityType.eProduct
                SaveProduct()
        End Select

    End Sub
    Private Sub LoadAll()
        Select Case CurrentEntity
            Case EntityType.eProduct
                LoadProduct()
        End Select
    End Sub
    Private Sub EnableGroup(ByVal state As Boolean)
        Select Case CurrentEntity
            Case EntityType.eProduct
                grpProductInfo.Enabled = state
        End Select
    End Sub
    ''' <summary>
    ''' A caption of "Edit" means view mode. Entering edit enables the panel and reloads the product
    ''' so stale edits are dropped. Otherwise the click saves the product and locks the panel again.
    ''' </summary>
    Private Sub btnEditSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSave.Click

        If btnEditSave.Text = "Edit" Then
            btnAddNewCancel.Text = "Cancel"
            btnEditSave.Text = "Save"
            EnableGroup(True)
            btnAddNewCancel.Visible = True
            LoadAll()
        Else
            btnEditSave.Text = "Edit"
            btnAddNewCancel.Text = "Add New"
            SaveAll()
            EnableGroup(False)
        End If
    End Sub
    ''' <summary>
    ''' Add New sets the id to "0" before LoadAll, so the panel is filled from a cInventory built
    ''' with id 0. Cancel restores the captions and reloads the current id, which discards unsaved
    ''' changes.
    ''' </summary>
    Private Sub btnAddNewCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewCancel.Click
        If btnAddNewCancel.Text = "Add New" Then
            btnAddNewCancel.Text = "Cancel"
            btnEditSave.Text = "Save"
            btnEditSave.Enabled = True
            EnableGroup(True)
            txtintProductId.Text = "0"
            LoadAll()
        Else
            btnAddNewCancel.Text = "Add New"
            btnEditSave.Text = "Edit"
            EnableGroup(False)
            LoadAll()
        End If
    End Sub
    ''' <summary>
    ''' Switching to products also refills the three combos. That must happen before any LoadProduct
    ''' call can select entries by id.
    ''' </summary>
    Private Sub ShowEntity(ByVal Entity As EntityType)
        Select Case Entity
            Case EntityType.eProduct
                grpProductInfo.Visible = True
                grpProductInfo.Enabled = False
                grpAutomationRules.Visible = False
                CurrentEntity = EntityType.eProduct
                LoadTemplateRuleCombo()
            Case EntityType.eAutomation
                grpProductInfo.Visible = False
                grpAutomationRules.Visible = True
                CurrentEntity = EntityType.eAutomation
        End Select
    End Sub
    ''' <summary>
    ''' Adds 16 columns, one per ColDefs member and in the same order, between BeginInit and
    ''' EndInit.
    ''' </summary>
    Private Sub InitializeTable()
        Dim HeaderRenderer As New XPTable.Renderers.GradientHeaderRenderer

        XPTable.BeginInit()

        'Select Column
        XPTable.ColumnModel.Columns.Add(New CheckBoxColumn("", 20, True))
        'Image Column
        XPTable.ColumnModel.Columns.Add(New ImageColumn("", 20, False))


        XPTable.ColumnModel.Columns.Add(New TextColumn("Product Id", 60, False))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Product", 100, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Custom", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Folder", 50, True))


        XPTable.ColumnModel.Columns.Add(New TextColumn("Avail.", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Sched.", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Active", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Sold", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Unsold", 50, True))


        XPTable.ColumnModel.Columns.Add(New TextColumn("Success %", 70, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Av. Sale", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Last Sub.", 60, True))

        XPTable.ColumnModel.Columns.Add(New TextColumn("Template", 60, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Rule", 60, True))

        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        TableModel1.Table.Font = New Font("Tahoma", 7, FontStyle.Regular)
        XPTable.HeaderRenderer = HeaderRenderer
        XPTable.EndInit()

    End Sub
    ''' <summary>
    ''' A negative row or column means no cell has focus. The product id is read from the cProductId
    ''' cell of the focused row.
    ''' </summary>
    Private Sub XPTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XPTable.Click
        Dim col As Integer
        Dim row As Integer = XPTable.FocusedCell.Row
        col = XPTable.FocusedCell.Column
        If col < 0 Or row < 0 Then Exit Sub
        txtintProductId.Text = XPTable.TableModel(row, ColDefs.cProductId).Text
        LoadProduct()
    End Sub
    ''' <summary>
    ''' The context menu is rebuilt on every right-click. It uses the focused cell's row, not the
    ''' mouse position.
    ''' </summary>
    Private Sub XPTable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles XPTable.MouseDown
        Dim col As Integer
        Dim row As Integer = XPTable.FocusedCell.Row
        col = XPTable.FocusedCell.Column

        Dim Template As String


        If e.Button = Windows.Forms.MouseButtons.Right Then
            cmsXPTable.Items.Clear()

            If row > -1 Then
                Template = XPTable.TableModel(row, ColDefs.cTemplateItem).Text
                ' FillTable writes "None" when a product has no template id above 0, so this
                ' offers Select instead of Change.
                If Template = "None" Then
                    cmsXPTable.Items.Add("Select Template", Nothing, AddressOf tsmiSelectTemplate_Click)
                    cmsXPTable.Items.Add(New System.Windows.Forms.ToolStripSeparator)

                Else
                    cmsXPTable.Items.Add("Change Template", Nothing, AddressOf tsmiChangeTemplate_Click)
                    cmsXPTable.Items.Add(New System.Windows.Forms.ToolStripSeparator)

                End If
            End If

            cmsXPTable.Items.Add("Add Product", Nothing, AddressOf tsmiAddProduct_Click)
            cmsXPTable.Items.Add(New System.Windows.Forms.ToolStripSeparator)

            cmsXPTable.Items.Add("Delete Selected Items", Nothing, AddressOf tsmiDeleteSelected_Click)
            cmsXPTable.Show(XPTable, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' Unlike btnBrowse_Click, this applies the picker's result even when it is 0.
    ''' </summary>
    Private Sub tsmiSelectTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim TempId As Integer
        Dim fLoadPrevious As New frmLoadPreviousItem
        fLoadPrevious.ShowDialog()
        TempId = fLoadPrevious.SavedItemId
        fLoadPrevious.Dispose()
        cboTemplate.SelectedIndex = GetIndex(TempId)
    End Sub
    ''' <summary>
    ''' Pre-loads the picker with the row's current template id. A non-numeric cell makes CInt
    ''' throw, and the empty Catch then lets the dialog open without a preset.
    ''' </summary>
    Private Sub tsmiChangeTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim TempId As Integer
        Dim fLoadPrevious As New frmLoadPreviousItem
        Try

            fLoadPrevious.SavedItemId = CInt(XPTable.TableModel(XPTable.FocusedCell.Row, ColDefs.cTemplateItem).Text)
        Catch ex As Exception
        End Try
        fLoadPrevious.ShowDialog()
        TempId = fLoadPrevious.SavedItemId
        fLoadPrevious.Dispose()
        cboTemplate.SelectedIndex = GetIndex(TempId)
    End Sub
    Private Sub tsmiAddProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Walks the rows after a Yes confirmation and advances only past unchecked rows, because each
    ''' delete shifts the next row into the same index. For checked A, checked B and unchecked C: A
    ''' is deleted at 0, B moves to 0 and is deleted, then C at 0 is skipped and the loop ends.
    ''' </summary>
    Private Sub tsmiDeleteSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim msg As DialogResult
        Dim row As Integer
        msg = MsgBox2.MsgBoxA("Are you Sure?", MessageBoxButtons.YesNo, "Delete Selected Saved Items")
        If msg <> Windows.Forms.DialogResult.Yes Then Exit Sub
        row = 0
        Do While row < XPTable.TableModel.Rows.Count
            If XPTable.TableModel(row, ColDefs.cSelect).Checked Then
                DeleteProduct(CInt(XPTable.TableModel(row, ColDefs.cProductId).Text), row)
            Else
                row = row + 1
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Counts the rows whose select checkbox is ticked.
    ''' </summary>
    Private Function GetNumSelected() As Integer
        Dim c As Integer = 0
        Dim x As Integer
        For x = 0 To XPTable.TableModel.Rows.Count - 1
            If XPTable.TableModel(x, ColDefs.cSelect).Checked Then
                c = c + 1
            End If
        Next
        Return c
    End Function
    ''' <summary>
    ''' Clears the grid and adds one row per recordset record, then enables Edit only when at least
    ''' one row exists.
    ''' </summary>
    Private Sub FillTable()
        Dim i As Integer
        Dim Item() As String
        Dim rs As ADODB.Recordset
        Dim row As XPTable.Models.Row
        ' Gives 16 slots, indices 0 to 15, one per ColDefs member. Adding a column means raising
        ' this bound.
        ReDim Item(15)
        i = 0
        XPTable.TableModel.Rows.Clear()
        XPTable.BeginUpdate()
        rs = New ADODB.Recordset
        rs = cInventory.GetProducts()
        Do Until rs.EOF
            Item(ColDefs.cSelect) = ""
            Item(ColDefs.cImg) = ""
            Item(ColDefs.cProductId) = rs.Fields("intProductId").Value
            Item(ColDefs.cProductName) = DisplayString(rs.Fields("nvProductName").Value)
            Item(ColDefs.cCustomLabel) = DisplayString(rs.Fields("nvCustomLabel").Value)
            Item(ColDefs.cFolderName) = DisplayString(rs.Fields("nvFolderName").Value)
            Item(ColDefs.cAvailableToList) = rs.Fields("intAvailableToList").Value
            Item(ColDefs.cScheduled) = DisplayInteger(rs.Fields("intScheduled").Value)
            Item(ColDefs.cActive) = DisplayInteger(rs.Fields("intActive").Value)
            Item(ColDefs.cSold) = DisplayInteger(rs.Fields("intSold").Value)
            Item(ColDefs.cUnsold) = DisplayInteger(rs.Fields("intUnsold").Value)
            Item(ColDefs.cSuccessRatio) = DisplayInteger(rs.Fields("intSuccessRatio").Value) & "%"
            ' The site's currency string is prefixed to the raw price value.
            Item(ColDefs.cAverageSellingPrice) = mSiteInfo.CurrencyCodeString & rs.Fields("decAverageSellingPrice").Value
            Item(ColDefs.cLastSubmitted) = DisplayString(rs.Fields("dtLastSubmitted").Value)
            ' Template ids of 0 or less show "None". For example, 12 shows "12" and 0 shows
            ' "None". The rule id below follows the same pattern.
            If rs.Fields("intSavedItemId").Value > 0 Then
                Item(ColDefs.cTemplateItem) = rs.Fields("intSavedItemId").Value
            Else
                Item(ColDefs.cTemplateItem) = "None"
            End If
            If rs.Fields("intAutomationId").Value > 0 Then
                Item(ColDefs.cRuleId) = rs.Fields("intAutomationId").Value
            Else
                Item(ColDefs.cRuleId) = "None"
            End If

            row = New Models.Row(Item)
            TableModel1.RowHeight = 20
            TableModel1.Rows.Add(row)
            i = i + 1
            rs.MoveNext()

        Loop
        rs.Close()
        XPTable.EndUpdate()
        btnEditSave.Enabled = (TableModel1.Rows.Count > 0)
    End Sub
    ''' <summary>
    ''' Order matters here: the columns must exist before FillTable adds rows, and ShowEntity then
    ''' fills the combos used by later loads.
    ''' </summary>
    Private Sub frmProInventory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblCurrencyString.Text = mSiteInfo.CurrencyCodeString
        grpAutomationRules.Dock = DockStyle.Fill
        grpProductInfo.Dock = DockStyle.Fill
        InitializeTable()
        FillTable()
        ShowEntity(EntityType.eProduct)
    End Sub
End Class
