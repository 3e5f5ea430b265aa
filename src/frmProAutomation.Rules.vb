' Lists the saved automation rules in an XPTable grid, loads a chosen rule into its tab, and
' edits, saves or deletes it in the Automation table. On load the grid columns are built, rows are
' filled from cAutomation.GetAutomation, the FixedNumberListingsActive group is bound through
' c_FF, the record named by txtAutomationId is read, and the pickers are filled. Clicking a row
' copies its id into txtAutomationId and picks a tab from its type id, while the Delete column
' removes the rule instead. txtAutomationId and RuleControl are shared state that LoadAll, SaveAll
' and the name check in btnEditSave_Click all read, so they must be set before those run.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports XPTable.Models
Imports XPTable.Renderers

Partial Public Class frmProAutomation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds c_FF to one rule type: the query keyed by txtAutomationId, the user id and the numeric
    ''' type as extra values, and the group box for that type. It then points RuleControl at that
    ''' group's name box. A type outside the six cases makes no AddFields call and leaves
    ''' RuleControl as it was.
    ''' </summary>
    Private Sub SetEntity(ByVal Entity As cAutomation.AutomationType)

        c_FF.Init("Select * from Automation where incAutomationId=" & txtAutomationId.Text)
        c_FF.AddAdditionalValue("UserId", CurrentUserID)
        c_FF.AddAdditionalValue("intAutomationType", CType(Entity, Int32))
        Select Case Entity
            Case cAutomation.AutomationType.FixedNumberListingsActive
                c_FF.AddFields(grpFNA)
            Case cAutomation.AutomationType.AccordingToSchedule
                c_FF.AddFields(grpSCH)
            Case cAutomation.AutomationType.RelistOnceIfDoesNotSell
                c_FF.AddFields(grpRLSTOnce)
            Case cAutomation.AutomationType.RelistInShopIfDoesNotSell
                c_FF.AddFields(grpRLSTShop)
            Case cAutomation.AutomationType.RelistContinuouslyIfDoesNotSell
                c_FF.AddFields(grpRLSTNoSale)
            Case cAutomation.AutomationType.RelistContinuouslyIfSellsOrNot
                c_FF.AddFields(grpRLSTSaleOrNot)

        End Select
        ' Input stays locked and Edit/Save stays off until a row is picked in the grid.
        c_FF.EnableInput(False)
        Call SetRuleControl(Entity)
        btnEditSave.Enabled = False

    End Sub

    ''' <summary>
    ''' Order matters here: the columns must exist before FillTable adds rows, and SetEntity must
    ''' bind the fields before LoadAll reads them.
    ''' </summary>
    Private Sub frmVendors_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call InitializeTable()
        Call FillTable()
        Call SetEntity(cAutomation.AutomationType.FixedNumberListingsActive)
        Call LoadAll()
        c_FF.EnableInput(False)
        btnEditSave.Enabled = False
        Call InitializeCombos()


    End Sub

    ''' <summary>
    ''' Each picker item pairs its display text with the integer value it stands for.
    ''' </summary>
    Private Sub InitializeCombos()
        Dim i As Integer

        lblCurrencyString.Text = mSiteInfo.CurrencyCodeString

        '1-15
        For i = 1 To 15
            ' Maximum active listings run from 1 to 15, so index 0 selects 1.
            cb1intMaxListingsActive.Items.Add(New ComboListBox(i.ToString, i))
        Next
        cb1intMaxListingsActive.SelectedIndex = 0

        ' Day and hour lists are cleared first so that a repeated call does not add their items
        ' twice.
        cb3intRelistNumDays.Items.Clear()
        cb4intRelistNumDays.Items.Clear()
        cb5intRelistNumDays.Items.Clear()
        cb6intRelistNumDays.Items.Clear()
        cb3intRelistNumHours.Items.Clear()
        cb4intRelistNumHours.Items.Clear()
        cb5intRelistNumHours.Items.Clear()
        cb6intRelistNumHours.Items.Clear()
        '0-21
        For i = 0 To 21
            cb3intRelistNumDays.Items.Add(New ComboListBox(i.ToString, i))
            cb4intRelistNumDays.Items.Add(New ComboListBox(i.ToString, i))
            cb5intRelistNumDays.Items.Add(New ComboListBox(i.ToString, i))
            cb6intRelistNumDays.Items.Add(New ComboListBox(i.ToString, i))
        Next
        cb3intRelistNumDays.SelectedIndex = 0
        cb4intRelistNumDays.SelectedIndex = 0
        cb5intRelistNumDays.SelectedIndex = 0
        cb6intRelistNumDays.SelectedIndex = 0

        '0-24
        For i = 0 To 24
            cb3intRelistNumHours.Items.Add(New ComboListBox(i.ToString, i))
            cb4intRelistNumHours.Items.Add(New ComboListBox(i.ToString, i))
            cb5intRelistNumHours.Items.Add(New ComboListBox(i.ToString, i))
            cb6intRelistNumHours.Items.Add(New ComboListBox(i.ToString, i))
        Next
        cb3intRelistNumHours.SelectedIndex = 0
        cb4intRelistNumHours.SelectedIndex = 0
        cb5intRelistNumHours.SelectedIndex = 0
        cb6intRelistNumHours.SelectedIndex = 0

        cb4intDuration.Items.Clear()
        cb4intDuration.Items.Add(New ComboListBox("30 Days", 30))
        cb4intDuration.Items.Add(New ComboListBox("90 Days", 90))
        ' -1 stands for good until cancelled, while 30 and 90 are day counts.
        cb4intDuration.Items.Add(New ComboListBox("Good until cancelled", -1))
        cb4intDuration.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Rebuilds every grid row from the recordset. Cell indexes must match the column order set in
    ''' InitializeTable, because XPTable_Click reads the id from cell 2 and the type id from cell 5.
    ''' </summary>
    Private Sub FillTable()
        Dim RowCount As Int32
        ' A VB array bound is an upper index, so this holds one slot more than ColDefs has
        ' members.
        Dim data(System.Enum.GetValues(GetType(ColDefs)).Length) As String
        Dim row As XPTable.Models.Row
        Dim RS As ADODB.Recordset

        RowCount = 0
        XPTable.TableModel.Rows.Clear()
        'Start to fill the table

        XPTable.BeginUpdate()
        RS = New ADODB.Recordset
        RS = cAutomation.GetAutomation()
        While RS.EOF = False
            data(0) = ""
            data(1) = ""
            data(2) = RS.Fields("incAutomationId").Value
            data(4) = cAutomation.GetAutomationTypeName(RS.Fields("intAutomationType").Value)
            data(3) = RS.Fields("nvRuleName").Value
            data(5) = RS.Fields("intAutomationType").Value
            data(6) = "Delete"
            row = New XPTable.Models.Row(data)
            ' this is the reference to the above property in the designed tablemodel object
            TableModel1.RowHeight = 20
            TableModel1.Rows.Add(row)
            RowCount = RowCount + 1
            RS.MoveNext()
        End While


        ' The recordset is closed before EndUpdate, which pairs with the BeginUpdate above so the
        ' grid redraws once.
        RS.Close()
        XPTable.EndUpdate()

    End Sub

    ''' <summary>
    ''' Columns are added in order, and that order fixes the cell indexes: 0 checkbox, 2 id, 5 type
    ''' id, 6 Delete button.
    ''' </summary>
    Private Sub InitializeTable()
        Dim HeaderStyle As XPTable.Renderers.GradientHeaderRenderer

        HeaderStyle = New XPTable.Renderers.GradientHeaderRenderer
        XPTable.BeginInit()

        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.CheckBoxColumn("", 20, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, False))

        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Automation Id", 60, False))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Automation Type", 300, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Rule Name", 400, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Automation Type Id", 100, False))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.ButtonColumn("Delete", 75, True))
        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black

        TableModel1.Table.Font = New Font("Tahoma", 7, FontStyle.Regular)
        Me.XPTable.HeaderRenderer = HeaderStyle

        XPTable.EndInit()

    End Sub

    Private Sub XPTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XPTable.Click
        Dim rowx As Integer
        Dim colx As Integer
        Dim DR As DialogResult

        rowx = XPTable.FocusedCell.Row
        colx = XPTable.FocusedCell.Column
        ' Either index is below zero when no cell has focus, and then the click does nothing.
        If colx < 0 Or rowx < 0 Then Exit Sub
        ' Column 6 is the Delete button column.
        If colx = 6 Then
            DR = MsgBox("Are you sure?", MsgBoxStyle.YesNo)
            If DR = DialogResult.No Then Exit Sub
            ' The id text in cell 2 is converted to Long for DeleteRule, and the grid is then
            ' refilled so the removed row disappears.
            DeleteRule(XPTable.TableModel(rowx, 2).Text)
            Call FillTable()
        Else
            txtAutomationId.Text = XPTable.TableModel(rowx, 2).Text
            ' The tab index is the type id minus one. For example, type 3 selects the tab at index
            ' 2, so the tab order must follow the enum values.
            TabControl1.SelectTab(CInt(XPTable.TableModel(rowx, 5).Text) - 1)
            Call LoadAll()
            ' Edit is only offered once a row has been picked.
            btnEditSave.Enabled = True
        End If
    End Sub

    Private Sub XPTable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles XPTable.MouseDown
        Dim rowx As Integer
        Dim colx As Integer
        rowx = XPTable.FocusedCell.Row
        colx = XPTable.FocusedCell.Column

        ' A right-click rebuilds the context menu, holding just a separator, and shows it.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            cmsXPTable.Items.Clear()
            cmsXPTable.Items.Add(New ToolStripSeparator)
            cmsXPTable.Show()
        End If
    End Sub

    ''' <summary>
    ''' Runs the delete on the shared connection cnn for the one row with this id.
    ''' </summary>
    Private Sub DeleteRule(ByVal RuleId As Long)
        cnn.Execute("DELETE * FROM Automation where incAutomationId=" & RuleId.ToString)
    End Sub
    ''' <summary>
    ''' Counts the rows whose checkbox in cell 0 is ticked, and returns 0 for an empty grid.
    ''' </summary>
    Private Function GetNumSelected() As Integer
        Dim x As Integer
        Dim count As Integer

        For x = 0 To XPTable.TableModel.Rows.Count - 1
            If XPTable.TableModel(x, 0).Checked Then
                count = count + 1
            End If
        Next
        GetNumSelected = count
    End Function

    Private Sub SaveAll()
        ' Writes the fields back to the Automation row matching the current txtAutomationId.
        c_FF.SaveFields("Automation", "incAutomationId=" & txtAutomationId.Text)
    End Sub

    Private Sub LoadAll()
        ' The query must be reset before reading, because txtAutomationId may have changed since
        ' Init.
        c_FF.SetSQL("Select * from Automation where incAutomationId=" & txtAutomationId.Text)
        c_FF.ReadFields()
    End Sub


    ''' <summary>
    ''' RuleControl is the name box that the save path checks for duplicate names.
    ''' </summary>
    Private Sub SetRuleControl(ByVal entity As cAutomation.AutomationType)
        Select Case entity
            Case cAutomation.AutomationType.FixedNumberListingsActive
                RuleControl = tx1nvRuleName
            Case cAutomation.AutomationType.AccordingToSchedule
                RuleControl = tx2nvRuleName
            Case cAutomation.AutomationType.RelistOnceIfDoesNotSell
                RuleControl = tx3nvRuleName
            Case cAutomation.AutomationType.RelistInShopIfDoesNotSell
                RuleControl = tx4nvRuleName
            Case cAutomation.AutomationType.RelistContinuouslyIfDoesNotSell
                RuleControl = tx5nvRuleName
            Case cAutomation.AutomationType.RelistContinuouslyIfSellsOrNot
                RuleControl = tx6nvRuleName
        End Select
    End Sub


    Private Sub btnEditSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSave.Click
        ' The button toggles on its caption. Edit unlocks input and reloads the record so that
        ' leftover edits are discarded.
        If btnEditSave.Text = "Edit" Then
            btnAddNewCancel.Text = "Cancel"
            btnEditSave.Text = "Save"
            c_FF.EnableInput(True)
            btnAddNewCancel.Visible = True
            LoadAll()
        Else
            'save
            If cAutomation.CheckRuleNameExists(RuleControl.Text) <> CInt(txtAutomationId.Text) Then
                MsgBox("Rule Name Already Exists")
                RuleControl.Focus()
                Exit Sub
            End If
            ' Captions are restored and the grid is refilled to show the saved name. The button
            ' stays off until another row is clicked.
            btnEditSave.Text = "Edit"
            btnAddNewCancel.Text = "Add New"
            SaveAll()
            c_FF.EnableInput(False)
            Call FillTable()
            btnEditSave.Enabled = False
        End If
    End Sub

End Class
