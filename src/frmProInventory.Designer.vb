<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProInventory
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataSourceColumnBinder1 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProInventory))
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip2 = New System.Windows.Forms.Samples.HeaderStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.cmsXPTable = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.tscboShowListed = New System.Windows.Forms.Samples.HeaderStrip
        Me.tslAddEdit = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiShowListed = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer
        Me.grpProductInfo = New System.Windows.Forms.GroupBox
        Me.btnBrowseRules = New System.Windows.Forms.Button
        Me.cboAutomationRule = New System.Windows.Forms.ComboBox
        Me.lblAutomationRule = New System.Windows.Forms.Label
        Me.btnBrowseTemplate = New System.Windows.Forms.Button
        Me.cboTemplate = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.grpRestockAlerts = New System.Windows.Forms.GroupBox
        Me.grpNotes = New System.Windows.Forms.GroupBox
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.cboVendorName = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtintAlertLevel = New System.Windows.Forms.TextBox
        Me.chkAlertIfQuantityLessThan = New System.Windows.Forms.CheckBox
        Me.txtdecAverageUnitCost = New System.Windows.Forms.TextBox
        Me.lblCurrencyString = New System.Windows.Forms.Label
        Me.lblAverageUnitCost = New System.Windows.Forms.Label
        Me.txtNewFolder = New System.Windows.Forms.TextBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.radSaveInExisting = New System.Windows.Forms.RadioButton
        Me.txtintAvailableToList = New System.Windows.Forms.TextBox
        Me.lblQuantityAvailable = New System.Windows.Forms.Label
        Me.cboFolderName = New System.Windows.Forms.ComboBox
        Me.lblFolderName = New System.Windows.Forms.Label
        Me.txtProductName = New System.Windows.Forms.TextBox
        Me.lblProductName = New System.Windows.Forms.Label
        Me.txtintProductId = New System.Windows.Forms.Label
        Me.grpAutomationRules = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.grpFNA = New System.Windows.Forms.GroupBox
        Me.txtFNAInventoryLevel = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtFNASpacing = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tpFNATimeEnd = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.tpFNATimeStart = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkFNADisableOnInventoryLevel = New System.Windows.Forms.CheckBox
        Me.chkFNASpaceMultipleListings = New System.Windows.Forms.CheckBox
        Me.chkFNAListBetweenTimes = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboFNANumActive = New System.Windows.Forms.ComboBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.grpEdit = New System.Windows.Forms.GroupBox
        Me.btnAddNewCancel = New System.Windows.Forms.Button
        Me.btnEditSave = New System.Windows.Forms.Button
        Me.cmsXPTable2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tmrUpdateSchedules = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.HeaderStrip2.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.tscboShowListed.SuspendLayout()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.Panel2.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        Me.grpProductInfo.SuspendLayout()
        Me.grpRestockAlerts.SuspendLayout()
        Me.grpNotes.SuspendLayout()
        Me.grpAutomationRules.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpFNA.SuspendLayout()
        Me.grpEdit.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.IsSplitterFixed = True
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.HeaderStrip2)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer3.Size = New System.Drawing.Size(673, 600)
        Me.SplitContainer3.SplitterDistance = 25
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 0
        '
        'HeaderStrip2
        '
        Me.HeaderStrip2.AutoSize = False
        Me.HeaderStrip2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip2.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1})
        Me.HeaderStrip2.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip2.Name = "HeaderStrip2"
        Me.HeaderStrip2.Size = New System.Drawing.Size(673, 25)
        Me.HeaderStrip2.TabIndex = 0
        Me.HeaderStrip2.Text = "HeaderStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripLabel1.Text = "Inventory Items"
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer5.Panel1.Controls.Add(Me.XPTable)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(673, 574)
        Me.SplitContainer5.SplitterDistance = 205
        Me.SplitContainer5.TabIndex = 0
        '
        'XPTable
        '
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.ContextMenuStrip = Me.cmsXPTable
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = DataSourceColumnBinder1
        Me.XPTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XPTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPTable.FullRowSelect = True
        Me.XPTable.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPTable.Location = New System.Drawing.Point(0, 0)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(673, 205)
        Me.XPTable.TabIndex = 1
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'cmsXPTable
        '
        Me.cmsXPTable.Name = "cmsXPTable"
        Me.cmsXPTable.Size = New System.Drawing.Size(61, 4)
        Me.cmsXPTable.Text = "Print"
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer6.IsSplitterFixed = True
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer6.Panel1.Controls.Add(Me.tscboShowListed)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer6.Panel2.Controls.Add(Me.SplitContainer8)
        Me.SplitContainer6.Size = New System.Drawing.Size(673, 365)
        Me.SplitContainer6.SplitterDistance = 25
        Me.SplitContainer6.SplitterWidth = 1
        Me.SplitContainer6.TabIndex = 0
        '
        'tscboShowListed
        '
        Me.tscboShowListed.AutoSize = False
        Me.tscboShowListed.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tscboShowListed.ForeColor = System.Drawing.Color.White
        Me.tscboShowListed.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tscboShowListed.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslAddEdit, Me.ToolStripDropDownButton1})
        Me.tscboShowListed.Location = New System.Drawing.Point(0, 0)
        Me.tscboShowListed.Name = "tscboShowListed"
        Me.tscboShowListed.Size = New System.Drawing.Size(673, 25)
        Me.tscboShowListed.TabIndex = 0
        Me.tscboShowListed.Text = "HeaderStrip3"
        '
        'tslAddEdit
        '
        Me.tslAddEdit.Name = "tslAddEdit"
        Me.tslAddEdit.Size = New System.Drawing.Size(152, 22)
        Me.tslAddEdit.Text = "Add Inventory Item"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiShowListed})
        Me.ToolStripDropDownButton1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripDropDownButton1.ForeColor = System.Drawing.Color.White
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripDropDownButton1.Text = "Options"
        Me.ToolStripDropDownButton1.Visible = False
        '
        'tsmiShowListed
        '
        Me.tsmiShowListed.CheckOnClick = True
        Me.tsmiShowListed.ForeColor = System.Drawing.Color.Black
        Me.tsmiShowListed.Name = "tsmiShowListed"
        Me.tsmiShowListed.Size = New System.Drawing.Size(151, 22)
        Me.tsmiShowListed.Text = "Show Listed"
        '
        'SplitContainer8
        '
        Me.SplitContainer8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer8.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer8.Panel1.Controls.Add(Me.grpProductInfo)
        Me.SplitContainer8.Panel1.Controls.Add(Me.grpAutomationRules)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer8.Panel2.Controls.Add(Me.grpEdit)
        Me.SplitContainer8.Size = New System.Drawing.Size(673, 339)
        Me.SplitContainer8.SplitterDistance = 286
        Me.SplitContainer8.TabIndex = 1
        '
        'grpProductInfo
        '
        Me.grpProductInfo.Controls.Add(Me.btnBrowseRules)
        Me.grpProductInfo.Controls.Add(Me.cboAutomationRule)
        Me.grpProductInfo.Controls.Add(Me.lblAutomationRule)
        Me.grpProductInfo.Controls.Add(Me.btnBrowseTemplate)
        Me.grpProductInfo.Controls.Add(Me.cboTemplate)
        Me.grpProductInfo.Controls.Add(Me.Label11)
        Me.grpProductInfo.Controls.Add(Me.Label10)
        Me.grpProductInfo.Controls.Add(Me.grpRestockAlerts)
        Me.grpProductInfo.Controls.Add(Me.txtdecAverageUnitCost)
        Me.grpProductInfo.Controls.Add(Me.lblCurrencyString)
        Me.grpProductInfo.Controls.Add(Me.lblAverageUnitCost)
        Me.grpProductInfo.Controls.Add(Me.txtNewFolder)
        Me.grpProductInfo.Controls.Add(Me.RadioButton1)
        Me.grpProductInfo.Controls.Add(Me.radSaveInExisting)
        Me.grpProductInfo.Controls.Add(Me.txtintAvailableToList)
        Me.grpProductInfo.Controls.Add(Me.lblQuantityAvailable)
        Me.grpProductInfo.Controls.Add(Me.cboFolderName)
        Me.grpProductInfo.Controls.Add(Me.lblFolderName)
        Me.grpProductInfo.Controls.Add(Me.txtProductName)
        Me.grpProductInfo.Controls.Add(Me.lblProductName)
        Me.grpProductInfo.Controls.Add(Me.txtintProductId)
        Me.grpProductInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpProductInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpProductInfo.Location = New System.Drawing.Point(0, 0)
        Me.grpProductInfo.Name = "grpProductInfo"
        Me.grpProductInfo.Size = New System.Drawing.Size(673, 286)
        Me.grpProductInfo.TabIndex = 2
        Me.grpProductInfo.TabStop = False
        Me.grpProductInfo.Text = "Product Info"
        '
        'btnBrowseRules
        '
        Me.btnBrowseRules.Location = New System.Drawing.Point(349, 101)
        Me.btnBrowseRules.Name = "btnBrowseRules"
        Me.btnBrowseRules.Size = New System.Drawing.Size(55, 21)
        Me.btnBrowseRules.TabIndex = 20
        Me.btnBrowseRules.Text = "Browse"
        Me.btnBrowseRules.UseVisualStyleBackColor = True
        '
        'cboAutomationRule
        '
        Me.cboAutomationRule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAutomationRule.FormattingEnabled = True
        Me.cboAutomationRule.Location = New System.Drawing.Point(96, 101)
        Me.cboAutomationRule.Name = "cboAutomationRule"
        Me.cboAutomationRule.Size = New System.Drawing.Size(246, 20)
        Me.cboAutomationRule.TabIndex = 19
        '
        'lblAutomationRule
        '
        Me.lblAutomationRule.AutoSize = True
        Me.lblAutomationRule.Location = New System.Drawing.Point(6, 104)
        Me.lblAutomationRule.Name = "lblAutomationRule"
        Me.lblAutomationRule.Size = New System.Drawing.Size(84, 13)
        Me.lblAutomationRule.TabIndex = 18
        Me.lblAutomationRule.Text = "Automation Rule"
        '
        'btnBrowseTemplate
        '
        Me.btnBrowseTemplate.Location = New System.Drawing.Point(501, 45)
        Me.btnBrowseTemplate.Name = "btnBrowseTemplate"
        Me.btnBrowseTemplate.Size = New System.Drawing.Size(55, 21)
        Me.btnBrowseTemplate.TabIndex = 17
        Me.btnBrowseTemplate.Text = "Browse"
        Me.btnBrowseTemplate.UseVisualStyleBackColor = True
        '
        'cboTemplate
        '
        Me.cboTemplate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTemplate.FormattingEnabled = True
        Me.cboTemplate.Location = New System.Drawing.Point(369, 24)
        Me.cboTemplate.Name = "cboTemplate"
        Me.cboTemplate.Size = New System.Drawing.Size(184, 20)
        Me.cboTemplate.TabIndex = 16
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(314, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Template"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(217, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Product Id"
        Me.Label10.Visible = False
        '
        'grpRestockAlerts
        '
        Me.grpRestockAlerts.Controls.Add(Me.grpNotes)
        Me.grpRestockAlerts.Controls.Add(Me.cboVendorName)
        Me.grpRestockAlerts.Controls.Add(Me.Label9)
        Me.grpRestockAlerts.Controls.Add(Me.txtintAlertLevel)
        Me.grpRestockAlerts.Controls.Add(Me.chkAlertIfQuantityLessThan)
        Me.grpRestockAlerts.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpRestockAlerts.Location = New System.Drawing.Point(3, 146)
        Me.grpRestockAlerts.Name = "grpRestockAlerts"
        Me.grpRestockAlerts.Size = New System.Drawing.Size(667, 137)
        Me.grpRestockAlerts.TabIndex = 13
        Me.grpRestockAlerts.TabStop = False
        Me.grpRestockAlerts.Text = "Restock alerts && notes"
        '
        'grpNotes
        '
        Me.grpNotes.Controls.Add(Me.txtNotes)
        Me.grpNotes.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpNotes.Location = New System.Drawing.Point(314, 14)
        Me.grpNotes.Name = "grpNotes"
        Me.grpNotes.Size = New System.Drawing.Size(350, 120)
        Me.grpNotes.TabIndex = 18
        Me.grpNotes.TabStop = False
        Me.grpNotes.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Location = New System.Drawing.Point(3, 14)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(344, 103)
        Me.txtNotes.TabIndex = 15
        '
        'cboVendorName
        '
        Me.cboVendorName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVendorName.FormattingEnabled = True
        Me.cboVendorName.Location = New System.Drawing.Point(93, 77)
        Me.cboVendorName.Name = "cboVendorName"
        Me.cboVendorName.Size = New System.Drawing.Size(128, 20)
        Me.cboVendorName.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 79)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Vendor Name"
        '
        'txtintAlertLevel
        '
        Me.txtintAlertLevel.Location = New System.Drawing.Point(245, 44)
        Me.txtintAlertLevel.Name = "txtintAlertLevel"
        Me.txtintAlertLevel.Size = New System.Drawing.Size(54, 18)
        Me.txtintAlertLevel.TabIndex = 14
        '
        'chkAlertIfQuantityLessThan
        '
        Me.chkAlertIfQuantityLessThan.AutoSize = True
        Me.chkAlertIfQuantityLessThan.Location = New System.Drawing.Point(7, 44)
        Me.chkAlertIfQuantityLessThan.Name = "chkAlertIfQuantityLessThan"
        Me.chkAlertIfQuantityLessThan.Size = New System.Drawing.Size(239, 17)
        Me.chkAlertIfQuantityLessThan.TabIndex = 0
        Me.chkAlertIfQuantityLessThan.Text = "Alert me if quantity available to list is less than"
        Me.chkAlertIfQuantityLessThan.UseVisualStyleBackColor = True
        '
        'txtdecAverageUnitCost
        '
        Me.txtdecAverageUnitCost.Location = New System.Drawing.Point(349, 127)
        Me.txtdecAverageUnitCost.Name = "txtdecAverageUnitCost"
        Me.txtdecAverageUnitCost.Size = New System.Drawing.Size(54, 18)
        Me.txtdecAverageUnitCost.TabIndex = 12
        '
        'lblCurrencyString
        '
        Me.lblCurrencyString.AutoSize = True
        Me.lblCurrencyString.Location = New System.Drawing.Point(330, 130)
        Me.lblCurrencyString.Name = "lblCurrencyString"
        Me.lblCurrencyString.Size = New System.Drawing.Size(13, 13)
        Me.lblCurrencyString.TabIndex = 11
        Me.lblCurrencyString.Text = "$"
        '
        'lblAverageUnitCost
        '
        Me.lblAverageUnitCost.AutoSize = True
        Me.lblAverageUnitCost.Location = New System.Drawing.Point(235, 130)
        Me.lblAverageUnitCost.Name = "lblAverageUnitCost"
        Me.lblAverageUnitCost.Size = New System.Drawing.Size(89, 13)
        Me.lblAverageUnitCost.TabIndex = 10
        Me.lblAverageUnitCost.Text = "Average unit cost"
        '
        'txtNewFolder
        '
        Me.txtNewFolder.Location = New System.Drawing.Point(289, 74)
        Me.txtNewFolder.Name = "txtNewFolder"
        Me.txtNewFolder.Size = New System.Drawing.Size(175, 18)
        Me.txtNewFolder.TabIndex = 9
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(289, 49)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(114, 17)
        Me.RadioButton1.TabIndex = 8
        Me.RadioButton1.Text = "Save In new folder"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'radSaveInExisting
        '
        Me.radSaveInExisting.AutoSize = True
        Me.radSaveInExisting.Checked = True
        Me.radSaveInExisting.Location = New System.Drawing.Point(97, 49)
        Me.radSaveInExisting.Name = "radSaveInExisting"
        Me.radSaveInExisting.Size = New System.Drawing.Size(129, 17)
        Me.radSaveInExisting.TabIndex = 7
        Me.radSaveInExisting.TabStop = True
        Me.radSaveInExisting.Text = "Save In existing folder"
        Me.radSaveInExisting.UseVisualStyleBackColor = True
        '
        'txtintAvailableToList
        '
        Me.txtintAvailableToList.Location = New System.Drawing.Point(141, 127)
        Me.txtintAvailableToList.Name = "txtintAvailableToList"
        Me.txtintAvailableToList.Size = New System.Drawing.Size(51, 18)
        Me.txtintAvailableToList.TabIndex = 6
        '
        'lblQuantityAvailable
        '
        Me.lblQuantityAvailable.AutoSize = True
        Me.lblQuantityAvailable.Location = New System.Drawing.Point(17, 130)
        Me.lblQuantityAvailable.Name = "lblQuantityAvailable"
        Me.lblQuantityAvailable.Size = New System.Drawing.Size(118, 13)
        Me.lblQuantityAvailable.TabIndex = 5
        Me.lblQuantityAvailable.Text = "Quantity available to list"
        '
        'cboFolderName
        '
        Me.cboFolderName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFolderName.FormattingEnabled = True
        Me.cboFolderName.Location = New System.Drawing.Point(96, 74)
        Me.cboFolderName.Name = "cboFolderName"
        Me.cboFolderName.Size = New System.Drawing.Size(167, 20)
        Me.cboFolderName.TabIndex = 4
        '
        'lblFolderName
        '
        Me.lblFolderName.AutoSize = True
        Me.lblFolderName.Location = New System.Drawing.Point(6, 51)
        Me.lblFolderName.Name = "lblFolderName"
        Me.lblFolderName.Size = New System.Drawing.Size(66, 13)
        Me.lblFolderName.TabIndex = 3
        Me.lblFolderName.Text = "Folder Name"
        '
        'txtProductName
        '
        Me.txtProductName.Location = New System.Drawing.Point(96, 24)
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Size = New System.Drawing.Size(206, 18)
        Me.txtProductName.TabIndex = 2
        '
        'lblProductName
        '
        Me.lblProductName.AutoSize = True
        Me.lblProductName.Location = New System.Drawing.Point(6, 27)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(73, 13)
        Me.lblProductName.TabIndex = 1
        Me.lblProductName.Text = "Product Name"
        '
        'txtintProductId
        '
        Me.txtintProductId.AutoSize = True
        Me.txtintProductId.Location = New System.Drawing.Point(278, 8)
        Me.txtintProductId.Name = "txtintProductId"
        Me.txtintProductId.Size = New System.Drawing.Size(13, 13)
        Me.txtintProductId.TabIndex = 0
        Me.txtintProductId.Text = "0"
        Me.txtintProductId.Visible = False
        '
        'grpAutomationRules
        '
        Me.grpAutomationRules.Controls.Add(Me.TabControl1)
        Me.grpAutomationRules.Location = New System.Drawing.Point(0, 135)
        Me.grpAutomationRules.Name = "grpAutomationRules"
        Me.grpAutomationRules.Size = New System.Drawing.Size(366, 139)
        Me.grpAutomationRules.TabIndex = 1
        Me.grpAutomationRules.TabStop = False
        Me.grpAutomationRules.Text = "Automation Rules"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(360, 120)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.grpFNA)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(352, 94)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Fixed Num Active"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'grpFNA
        '
        Me.grpFNA.Controls.Add(Me.txtFNAInventoryLevel)
        Me.grpFNA.Controls.Add(Me.Label8)
        Me.grpFNA.Controls.Add(Me.Label7)
        Me.grpFNA.Controls.Add(Me.Label6)
        Me.grpFNA.Controls.Add(Me.txtFNASpacing)
        Me.grpFNA.Controls.Add(Me.Label5)
        Me.grpFNA.Controls.Add(Me.tpFNATimeEnd)
        Me.grpFNA.Controls.Add(Me.Label4)
        Me.grpFNA.Controls.Add(Me.tpFNATimeStart)
        Me.grpFNA.Controls.Add(Me.Label3)
        Me.grpFNA.Controls.Add(Me.chkFNADisableOnInventoryLevel)
        Me.grpFNA.Controls.Add(Me.chkFNASpaceMultipleListings)
        Me.grpFNA.Controls.Add(Me.chkFNAListBetweenTimes)
        Me.grpFNA.Controls.Add(Me.Label2)
        Me.grpFNA.Controls.Add(Me.Label1)
        Me.grpFNA.Controls.Add(Me.cboFNANumActive)
        Me.grpFNA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFNA.Location = New System.Drawing.Point(3, 3)
        Me.grpFNA.Name = "grpFNA"
        Me.grpFNA.Size = New System.Drawing.Size(346, 88)
        Me.grpFNA.TabIndex = 0
        Me.grpFNA.TabStop = False
        Me.grpFNA.Text = "Rule Settings"
        '
        'txtFNAInventoryLevel
        '
        Me.txtFNAInventoryLevel.Location = New System.Drawing.Point(252, 144)
        Me.txtFNAInventoryLevel.Name = "txtFNAInventoryLevel"
        Me.txtFNAInventoryLevel.Size = New System.Drawing.Size(32, 18)
        Me.txtFNAInventoryLevel.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(40, 147)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(206, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Disable this rule when my inventory equals"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(207, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "60 mins maximum"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(207, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "minute intervals"
        '
        'txtFNASpacing
        '
        Me.txtFNASpacing.Location = New System.Drawing.Point(169, 98)
        Me.txtFNASpacing.Name = "txtFNASpacing"
        Me.txtFNASpacing.Size = New System.Drawing.Size(32, 18)
        Me.txtFNASpacing.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(40, 101)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Space multiple listings in "
        '
        'tpFNATimeEnd
        '
        Me.tpFNATimeEnd.CustomFormat = "HH:mm"
        Me.tpFNATimeEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpFNATimeEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tpFNATimeEnd.Location = New System.Drawing.Point(222, 56)
        Me.tpFNATimeEnd.Name = "tpFNATimeEnd"
        Me.tpFNATimeEnd.ShowUpDown = True
        Me.tpFNATimeEnd.Size = New System.Drawing.Size(52, 18)
        Me.tpFNATimeEnd.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(191, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "and"
        '
        'tpFNATimeStart
        '
        Me.tpFNATimeStart.CustomFormat = "HH:mm"
        Me.tpFNATimeStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpFNATimeStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tpFNATimeStart.Location = New System.Drawing.Point(133, 56)
        Me.tpFNATimeStart.Name = "tpFNATimeStart"
        Me.tpFNATimeStart.ShowUpDown = True
        Me.tpFNATimeStart.Size = New System.Drawing.Size(52, 18)
        Me.tpFNATimeStart.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Only list between"
        '
        'chkFNADisableOnInventoryLevel
        '
        Me.chkFNADisableOnInventoryLevel.AutoSize = True
        Me.chkFNADisableOnInventoryLevel.Location = New System.Drawing.Point(12, 146)
        Me.chkFNADisableOnInventoryLevel.Name = "chkFNADisableOnInventoryLevel"
        Me.chkFNADisableOnInventoryLevel.Size = New System.Drawing.Size(15, 14)
        Me.chkFNADisableOnInventoryLevel.TabIndex = 5
        Me.chkFNADisableOnInventoryLevel.UseVisualStyleBackColor = True
        '
        'chkFNASpaceMultipleListings
        '
        Me.chkFNASpaceMultipleListings.AutoSize = True
        Me.chkFNASpaceMultipleListings.Location = New System.Drawing.Point(12, 101)
        Me.chkFNASpaceMultipleListings.Name = "chkFNASpaceMultipleListings"
        Me.chkFNASpaceMultipleListings.Size = New System.Drawing.Size(15, 14)
        Me.chkFNASpaceMultipleListings.TabIndex = 4
        Me.chkFNASpaceMultipleListings.UseVisualStyleBackColor = True
        '
        'chkFNAListBetweenTimes
        '
        Me.chkFNAListBetweenTimes.AutoSize = True
        Me.chkFNAListBetweenTimes.Location = New System.Drawing.Point(12, 60)
        Me.chkFNAListBetweenTimes.Name = "chkFNAListBetweenTimes"
        Me.chkFNAListBetweenTimes.Size = New System.Drawing.Size(15, 14)
        Me.chkFNAListBetweenTimes.TabIndex = 3
        Me.chkFNAListBetweenTimes.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(101, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "listings active at all times"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Keep"
        '
        'cboFNANumActive
        '
        Me.cboFNANumActive.FormattingEnabled = True
        Me.cboFNANumActive.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cboFNANumActive.Location = New System.Drawing.Point(47, 23)
        Me.cboFNANumActive.Name = "cboFNANumActive"
        Me.cboFNANumActive.Size = New System.Drawing.Size(48, 20)
        Me.cboFNANumActive.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(352, 94)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Scheduled"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(352, 94)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Relist Once"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(352, 94)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Relist in Shop"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(352, 94)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Relist no sale"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(352, 94)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Relist sale or not"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'grpEdit
        '
        Me.grpEdit.Controls.Add(Me.btnAddNewCancel)
        Me.grpEdit.Controls.Add(Me.btnEditSave)
        Me.grpEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEdit.Location = New System.Drawing.Point(0, 0)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(673, 49)
        Me.grpEdit.TabIndex = 23
        Me.grpEdit.TabStop = False
        Me.grpEdit.Text = "Edit"
        '
        'btnAddNewCancel
        '
        Me.btnAddNewCancel.Location = New System.Drawing.Point(300, 11)
        Me.btnAddNewCancel.Name = "btnAddNewCancel"
        Me.btnAddNewCancel.Size = New System.Drawing.Size(76, 25)
        Me.btnAddNewCancel.TabIndex = 1
        Me.btnAddNewCancel.Text = "Add New"
        Me.btnAddNewCancel.UseVisualStyleBackColor = True
        '
        'btnEditSave
        '
        Me.btnEditSave.Location = New System.Drawing.Point(405, 11)
        Me.btnEditSave.Name = "btnEditSave"
        Me.btnEditSave.Size = New System.Drawing.Size(76, 25)
        Me.btnEditSave.TabIndex = 0
        Me.btnEditSave.Text = "Edit"
        Me.btnEditSave.UseVisualStyleBackColor = True
        '
        'cmsXPTable2
        '
        Me.cmsXPTable2.Name = "cmsXPTable"
        Me.cmsXPTable2.Size = New System.Drawing.Size(61, 4)
        Me.cmsXPTable2.Text = "Print"
        '
        'frmProInventory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 600)
        Me.Controls.Add(Me.SplitContainer3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProInventory"
        Me.Text = "frmProScheduleListings"
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.HeaderStrip2.ResumeLayout(False)
        Me.HeaderStrip2.PerformLayout()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        Me.tscboShowListed.ResumeLayout(False)
        Me.tscboShowListed.PerformLayout()
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.Panel2.ResumeLayout(False)
        Me.SplitContainer8.ResumeLayout(False)
        Me.grpProductInfo.ResumeLayout(False)
        Me.grpProductInfo.PerformLayout()
        Me.grpRestockAlerts.ResumeLayout(False)
        Me.grpRestockAlerts.PerformLayout()
        Me.grpNotes.ResumeLayout(False)
        Me.grpNotes.PerformLayout()
        Me.grpAutomationRules.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpFNA.ResumeLayout(False)
        Me.grpFNA.PerformLayout()
        Me.grpEdit.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip2 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents tmrUpdateSchedules As System.Windows.Forms.Timer
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents cmsXPTable As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tscboShowListed As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslAddEdit As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmsXPTable2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiShowListed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents grpAutomationRules As System.Windows.Forms.GroupBox
    Friend WithEvents grpFNA As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkFNADisableOnInventoryLevel As System.Windows.Forms.CheckBox
    Friend WithEvents chkFNASpaceMultipleListings As System.Windows.Forms.CheckBox
    Friend WithEvents chkFNAListBetweenTimes As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboFNANumActive As System.Windows.Forms.ComboBox
    Friend WithEvents txtFNAInventoryLevel As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFNASpacing As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tpFNATimeEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tpFNATimeStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents SplitContainer8 As System.Windows.Forms.SplitContainer
    Friend WithEvents grpProductInfo As System.Windows.Forms.GroupBox
    Friend WithEvents lblFolderName As System.Windows.Forms.Label
    Friend WithEvents txtProductName As System.Windows.Forms.TextBox
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Friend WithEvents txtintProductId As System.Windows.Forms.Label
    Friend WithEvents lblQuantityAvailable As System.Windows.Forms.Label
    Friend WithEvents cboFolderName As System.Windows.Forms.ComboBox
    Friend WithEvents lblAverageUnitCost As System.Windows.Forms.Label
    Friend WithEvents txtNewFolder As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents radSaveInExisting As System.Windows.Forms.RadioButton
    Friend WithEvents txtintAvailableToList As System.Windows.Forms.TextBox
    Friend WithEvents grpRestockAlerts As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlertIfQuantityLessThan As System.Windows.Forms.CheckBox
    Friend WithEvents txtdecAverageUnitCost As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrencyString As System.Windows.Forms.Label
    Friend WithEvents cboVendorName As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtintAlertLevel As System.Windows.Forms.TextBox
    Friend WithEvents grpEdit As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddNewCancel As System.Windows.Forms.Button
    Friend WithEvents btnEditSave As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents grpNotes As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowseTemplate As System.Windows.Forms.Button
    Friend WithEvents cboTemplate As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboAutomationRule As System.Windows.Forms.ComboBox
    Friend WithEvents lblAutomationRule As System.Windows.Forms.Label
    Friend WithEvents btnBrowseRules As System.Windows.Forms.Button
End Class
