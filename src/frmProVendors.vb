''' <summary>
''' Lists vendors in a grid and shows one vendor at a time in the controls of grpVendorInfo for
''' viewing, editing or adding. On load it builds the grid columns, fills the rows from
''' cVendors.GetVendors, binds c_FF to the group's controls, and reads the record for txtVendorId
''' with input turned off. txtVendorId is the shared state that drives everything. Clicking a row
''' copies that row's id into it, Add New sets it to 0, and each load or save builds its query from
''' it. The button captions serve as the mode flag, since both click handlers branch on their text.
''' </summary>
Public Class frmProVendors
    ''' <summary>
    ''' Load calls Init and AddFields on this instance before the first LoadAll, and every later
    ''' load or save reuses that setup.
    ''' </summary>
    Private c_FF As New cFieldFiller

    ''' <summary>
    ''' The order must match the column order in InitializeTable, because these values index both
    ''' the sData array and the grid cells.
    ''' </summary>
    Private Enum ColDefs
        cSelect = 0
        cImg
        cVendorId
        cCompanyName
        cAddress1
        cCity
        cZipCode
        cTelephone
        cEmail
        cContact
    End Enum

    Private Sub frmVendors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The columns must exist before FillTable adds rows whose cells line up with them.
        Call InitializeTable()
        Call FillTable()

        ' 2. Init
        c_FF.Init("Select * from Vendors where VendorId=" & CLng(Val(Me.txtVendorId.Text)))

        ' 3. Add fields
        c_FF.AddFields(Me.grpVendorInfo)
        ' Val of empty or non-numeric text returns 0, so at startup this reads the record where
        ' VendorId=0.
        Call LoadAll()


        ' The form starts read-only, and Edit stays disabled until a grid row is clicked.
        c_FF.EnableInput(False)
        Me.btnEditSave.Enabled = False

    End Sub

    Private Sub FillTable()

        Dim sRowCount As Integer
        ' VB arrays take an upper bound, so 10 enum values give 11 elements.
        Dim sData([Enum].GetValues(GetType(ColDefs)).Length) As String

        sRowCount = 0

        ' Clearing first lets FillTable run again after a save without duplicating rows.
        Me.XPTable.TableModel.Rows.Clear()


        Me.XPTable.BeginUpdate()

        Dim rstemp As New ADODB.Recordset
        rstemp = cVendors.GetVendors
        Try
        Do While rstemp.EOF = False

            sData(ColDefs.cSelect) = ""
            sData(ColDefs.cImg) = ""
            ' Each column is concatenated with "" before it is stored as a String, so a NULL value
            ' read from these fields becomes an empty string.
            sData(ColDefs.cVendorId) = rstemp.Fields.Item("VendorId").Value & ""
            sData(ColDefs.cAddress1) = rstemp.Fields.Item("Address1").Value & ""
            sData(ColDefs.cCity) = rstemp.Fields.Item("City").Value & ""
            sData(ColDefs.cCompanyName) = rstemp.Fields.Item("CompanyName").Value & ""
            sData(ColDefs.cContact) = rstemp.Fields.Item("ContactName").Value & ""
            sData(ColDefs.cEmail) = rstemp.Fields.Item("Email").Value & ""
            sData(ColDefs.cTelephone) = rstemp.Fields.Item("Telephone").Value & ""
            sData(ColDefs.cZipCode) = rstemp.Fields.Item("ZipCode").Value & ""

            Dim newRow As New XPTable.Models.Row(sData)
            Me.TableModel1.RowHeight = 20
            Me.TableModel1.Rows.Add(newRow)

            sRowCount = sRowCount + 1
            rstemp.MoveNext()
        Loop

        Finally
        rstemp.Close()
        ' This sits in Finally so painting resumes and the recordset closes even if reading a
        ' field throws.
        Me.XPTable.EndUpdate()
        End Try


    End Sub

    Private Sub SaveAll()

        ' The current user's id is sent along with the form fields in the same save.
        c_FF.AddAdditionalValue("UserId", [Global].CurrentUserID)

        ' Non-numeric id text becomes 0 through Val, which is the same key Add New uses.
        c_FF.SaveFields("Vendors", "VendorId=" & CLng(Val(Me.txtVendorId.Text)))

    End Sub


    Private Sub LoadAll()

        ' This replaces the query given to Init, so each reload follows the current txtVendorId.
        c_FF.SetSQL("Select * from Vendors where VendorId=" & CLng(Val(Me.txtVendorId.Text)))
        c_FF.ReadFields()

    End Sub

    Private Sub btnEditSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSave.Click

        ' A caption of "Edit" means read-only mode, and any other caption means save mode.
        If Me.btnEditSave.Text = "Edit" Then
            Me.btnAddNewCancel.Text = "Cancel"
            Me.btnEditSave.Text = "Save"
            c_FF.EnableInput(True)
            Me.btnAddNewCancel.Visible = True
            ' Fresh values are read before the user starts editing.
            LoadAll()
        Else
            Me.btnEditSave.Text = "Edit"
            Me.btnAddNewCancel.Text = "Add New"
            SaveAll()
            c_FF.EnableInput(False)
            ' The grid is refilled to show the saved values, and Edit waits for another row click.
            FillTable()
            Me.btnEditSave.Enabled = False

        End If
    End Sub
    Private Sub btnAddNewCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewCancel.Click

        If Me.btnAddNewCancel.Text = "Add New" Then
            Me.btnAddNewCancel.Text = "Cancel"
            Me.btnEditSave.Text = "Save"
            Me.btnEditSave.Enabled = True
            c_FF.EnableInput(True)
            ' With id 0, both the following LoadAll and a later SaveAll use VendorId=0 as their
            ' key.
            Me.txtVendorId.Text = "0"
            LoadAll()
            Me.txtCompanyName.Focus()
        Else
            Me.btnAddNewCancel.Text = "Add New"
            Me.btnEditSave.Text = "Edit"
            c_FF.EnableInput(False)
            ' This reloads the current id, which stays 0 when cancelling an Add New.
            LoadAll()
            Me.btnEditSave.Enabled = False

        End If
    End Sub

    Private Sub InitializeTable()
        Dim Renderer As New XPTable.Renderers.GradientHeaderRenderer

        Me.XPTable.BeginInit()

        ' Columns are added in ColDefs order: checkbox, image, then the eight text fields.
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.CheckBoxColumn("", 20, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, False))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Vendor Id", 60, False))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Company Name", 200, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Address1", 100, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("City", 100, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ZipCode", 100, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Telephone", 100, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Email", 100, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Contact", 100, True))

        Me.TableModel1.Table.BackColor = Color.Azure
        Me.TableModel1.Table.AlternatingRowColor = Color.LightCyan
        Me.TableModel1.Table.ForeColor = Color.Black
        Me.TableModel1.Table.Font = New Font("Tahoma", 7, FontStyle.Regular)

        'Set headers style
        Me.XPTable.HeaderRenderer = Renderer

        Me.XPTable.EndInit()

    End Sub

    Private Sub XPTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XPTable.Click

        Dim colClicked As Integer
        Dim iRow As Integer

        iRow = Me.XPTable.FocusedCell.Row
        colClicked = Me.XPTable.FocusedCell.Column
        ' A negative row or column is rejected before it can be used to index the table model.
        If colClicked < 0 Or iRow < 0 Then Exit Sub

        ' The id text of the clicked row becomes the key for LoadAll and any later save.
        Me.txtVendorId.Text = Me.XPTable.TableModel(iRow, ColDefs.cVendorId).Text
        LoadAll()
        Me.btnEditSave.Enabled = True

    End Sub

    Private Sub XPTable_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles XPTable.MouseDown

        Dim colClicked As Integer
        Dim iRow As Integer

        iRow = Me.XPTable.FocusedCell.Row
        colClicked = Me.XPTable.FocusedCell.Column

        If e.Button = Windows.Forms.MouseButtons.Right Then

            ' The menu is rebuilt on every right-click and holds only a separator.
            Me.cmsXPTable.Items.Clear()
            Me.cmsXPTable.Items.Add(New ToolStripSeparator)
            Me.cmsXPTable.Show()

        End If
    End Sub

    Private Function GetNumSelected() As Integer
        Dim sNumSel As Integer
        sNumSel = 0

        Dim iRows As Integer

        For iRows = 0 To Me.XPTable.TableModel.Rows.Count - 1
            ' This counts the rows whose cSelect checkbox is ticked, and returns 0 for an empty
            ' grid.
            If Me.XPTable.TableModel(iRows, ColDefs.cSelect).Checked Then
                sNumSel = sNumSel + 1
            End If
        Next

        Return sNumSel
    End Function

    ''' <summary>
    ''' There is no Handles clause, so nothing wires this method to an event.
    ''' </summary>
    Private Sub txtUserId_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
