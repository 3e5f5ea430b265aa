Partial Class frmProAutomation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim XPTable1_ColumnModel_BinderList As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProAutomation))
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.HeaderStrip2 = New System.Windows.Forms.Samples.HeaderStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.XPTable = New XPTable.Models.Table()
        Me.ColumnModel1 = New XPTable.Models.ColumnModel()
        Me.cmsXPTable = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TableModel1 = New XPTable.Models.TableModel()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.tscboShowListed = New System.Windows.Forms.Samples.HeaderStrip()
        Me.tslAddEdit = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiShowListed = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer()
        Me.grpAutomationRules = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.grpFNA = New System.Windows.Forms.GroupBox()
        Me.tx1nvRuleName = New System.Windows.Forms.TextBox()
        Me.lb1RuleName = New System.Windows.Forms.Label()
        Me.tn1intInventoryLevel = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tn1intSpacingInterval = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dt1tEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt1tStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ch1bDisableRuleOnInventoryLevel = New System.Windows.Forms.CheckBox()
        Me.ch1bSpaceMultipleListings = New System.Windows.Forms.CheckBox()
        Me.ch1bOnlyListBetweenTimes = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cb1intMaxListingsActive = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.grpSCH = New System.Windows.Forms.GroupBox()
        Me.gr2OptionalSettings = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dt2tStopTime = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.dt2dtStopDate = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ch2bStopListingOnDate = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ch2bActiveListingLimit = New System.Windows.Forms.CheckBox()
        Me.tn2intMaxListingsActive = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ch2bDisableRuleOnInventoryLevel = New System.Windows.Forms.CheckBox()
        Me.tn2intInventoryLevel = New System.Windows.Forms.TextBox()
        Me.dt2dtStartDate = New System.Windows.Forms.DateTimePicker()
        Me.ch2bSat = New System.Windows.Forms.CheckBox()
        Me.ch2bFri = New System.Windows.Forms.CheckBox()
        Me.ch2bThu = New System.Windows.Forms.CheckBox()
        Me.ch2bWed = New System.Windows.Forms.CheckBox()
        Me.ch2bTue = New System.Windows.Forms.CheckBox()
        Me.ch2bMon = New System.Windows.Forms.CheckBox()
        Me.ch2bSun = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.tn2intNumWeeks = New System.Windows.Forms.TextBox()
        Me.tx2nvRuleName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dt2tStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.grpRLSTOnce = New System.Windows.Forms.GroupBox()
        Me.ra3bRelistAtSpecificTime = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cb3intRelistNumHours = New System.Windows.Forms.ComboBox()
        Me.cb3intRelistNumDays = New System.Windows.Forms.ComboBox()
        Me.ra3bRelistAfterAPeriod = New System.Windows.Forms.RadioButton()
        Me.ra3bRelistImmediatelyIfItemDoesNotSell = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tx3nvRuleName = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ch3bAddBestOffer = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.grpRLSTShop = New System.Windows.Forms.GroupBox()
        Me.ra4bRelistAtSpecificTime = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cb4intRelistNumHours = New System.Windows.Forms.ComboBox()
        Me.cb4intRelistNumDays = New System.Windows.Forms.ComboBox()
        Me.ra4bRelistAfterAPeriod = New System.Windows.Forms.RadioButton()
        Me.ra4bRelistImmediatelyIfItemDoesNotSell = New System.Windows.Forms.RadioButton()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.dt4tStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ch4bAddBestOffer = New System.Windows.Forms.CheckBox()
        Me.ch4bFeaturedPlus = New System.Windows.Forms.CheckBox()
        Me.ch4bHighlight = New System.Windows.Forms.CheckBox()
        Me.ch4bBorder = New System.Windows.Forms.CheckBox()
        Me.ch4bBold = New System.Windows.Forms.CheckBox()
        Me.cb4intDuration = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.tn4intQuantity = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblCurrencyString = New System.Windows.Forms.Label()
        Me.td4decBINPrice = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tx4nvRuleName = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.tn4intNumTimesToRelist = New System.Windows.Forms.TextBox()
        Me.ch4bGallery = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.grpRLSTNoSale = New System.Windows.Forms.GroupBox()
        Me.ra5bRelistAtSpecificTime = New System.Windows.Forms.RadioButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cb5intRelistNumHours = New System.Windows.Forms.ComboBox()
        Me.cb5intRelistNumDays = New System.Windows.Forms.ComboBox()
        Me.ra5bRelistAfterAPeriod = New System.Windows.Forms.RadioButton()
        Me.ra5bRelistImmediatelyIfItemDoesNotSell = New System.Windows.Forms.RadioButton()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.tx5nvRuleName = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.dt5tStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ch5bAddBestOffer = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.grpRLSTSaleOrNot = New System.Windows.Forms.GroupBox()
        Me.ra6bRelistAtSpecificTime = New System.Windows.Forms.RadioButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cb6intRelistNumHours = New System.Windows.Forms.ComboBox()
        Me.cb6intRelistNumDays = New System.Windows.Forms.ComboBox()
        Me.ra6bRelistAfterAPeriod = New System.Windows.Forms.RadioButton()
        Me.ra6bRelistImmediatelyIfItemDoesNotSell = New System.Windows.Forms.RadioButton()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.dt6tStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.tx6nvRuleName = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.tn6intInventoryLevel = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ch6bDisableRuleOnInventoryLevel = New System.Windows.Forms.CheckBox()
        Me.grpEdit = New System.Windows.Forms.GroupBox()
        Me.txtAutomationId = New System.Windows.Forms.Label()
        Me.btnAddNewCancel = New System.Windows.Forms.Button()
        Me.btnEditSave = New System.Windows.Forms.Button()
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
        Me.grpAutomationRules.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpFNA.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grpSCH.SuspendLayout()
        Me.gr2OptionalSettings.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.grpRLSTOnce.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.grpRLSTShop.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.grpRLSTNoSale.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.grpRLSTSaleOrNot.SuspendLayout()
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
        Me.ToolStripLabel1.Size = New System.Drawing.Size(145, 22)
        Me.ToolStripLabel1.Text = "Automation Rules"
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
        Me.SplitContainer5.SplitterDistance = 213
        Me.SplitContainer5.TabIndex = 0
        '
        'XPTable
        '
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.ContextMenuStrip = Me.cmsXPTable
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = XPTable1_ColumnModel_BinderList
        Me.XPTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XPTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPTable.FullRowSelect = True
        Me.XPTable.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPTable.Location = New System.Drawing.Point(0, 0)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(673, 213)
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
        Me.SplitContainer6.Size = New System.Drawing.Size(673, 357)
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
        Me.tslAddEdit.Size = New System.Drawing.Size(205, 22)
        Me.tslAddEdit.Text = "Add/Edit Automation Rule"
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
        Me.SplitContainer8.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer8.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer8.Panel1.Controls.Add(Me.grpAutomationRules)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer8.Panel2.Controls.Add(Me.grpEdit)
        Me.SplitContainer8.Size = New System.Drawing.Size(673, 331)
        Me.SplitContainer8.SplitterDistance = 282
        Me.SplitContainer8.TabIndex = 1
        '
        'grpAutomationRules
        '
        Me.grpAutomationRules.Controls.Add(Me.TabControl1)
        Me.grpAutomationRules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAutomationRules.Location = New System.Drawing.Point(0, 0)
        Me.grpAutomationRules.Name = "grpAutomationRules"
        Me.grpAutomationRules.Size = New System.Drawing.Size(673, 282)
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
        Me.TabControl1.Size = New System.Drawing.Size(667, 263)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.grpFNA)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(659, 237)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Tag = "1"
        Me.TabPage1.Text = "Fixed Num Active"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'grpFNA
        '
        Me.grpFNA.Controls.Add(Me.tx1nvRuleName)
        Me.grpFNA.Controls.Add(Me.lb1RuleName)
        Me.grpFNA.Controls.Add(Me.tn1intInventoryLevel)
        Me.grpFNA.Controls.Add(Me.Label8)
        Me.grpFNA.Controls.Add(Me.Label7)
        Me.grpFNA.Controls.Add(Me.Label6)
        Me.grpFNA.Controls.Add(Me.tn1intSpacingInterval)
        Me.grpFNA.Controls.Add(Me.Label5)
        Me.grpFNA.Controls.Add(Me.dt1tEndTime)
        Me.grpFNA.Controls.Add(Me.Label4)
        Me.grpFNA.Controls.Add(Me.dt1tStartTime)
        Me.grpFNA.Controls.Add(Me.Label3)
        Me.grpFNA.Controls.Add(Me.ch1bDisableRuleOnInventoryLevel)
        Me.grpFNA.Controls.Add(Me.ch1bSpaceMultipleListings)
        Me.grpFNA.Controls.Add(Me.ch1bOnlyListBetweenTimes)
        Me.grpFNA.Controls.Add(Me.Label2)
        Me.grpFNA.Controls.Add(Me.Label1)
        Me.grpFNA.Controls.Add(Me.cb1intMaxListingsActive)
        Me.grpFNA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFNA.Location = New System.Drawing.Point(3, 3)
        Me.grpFNA.Name = "grpFNA"
        Me.grpFNA.Size = New System.Drawing.Size(653, 231)
        Me.grpFNA.TabIndex = 0
        Me.grpFNA.TabStop = False
        Me.grpFNA.Text = "Rule Settings"
        '
        'tx1nvRuleName
        '
        Me.tx1nvRuleName.Location = New System.Drawing.Point(163, 27)
        Me.tx1nvRuleName.Name = "tx1nvRuleName"
        Me.tx1nvRuleName.Size = New System.Drawing.Size(203, 18)
        Me.tx1nvRuleName.TabIndex = 18
        '
        'lb1RuleName
        '
        Me.lb1RuleName.AutoSize = True
        Me.lb1RuleName.Location = New System.Drawing.Point(99, 30)
        Me.lb1RuleName.Name = "lb1RuleName"
        Me.lb1RuleName.Size = New System.Drawing.Size(58, 13)
        Me.lb1RuleName.TabIndex = 17
        Me.lb1RuleName.Text = "Rule Name"
        '
        'tn1intInventoryLevel
        '
        Me.tn1intInventoryLevel.Location = New System.Drawing.Point(282, 197)
        Me.tn1intInventoryLevel.Name = "tn1intInventoryLevel"
        Me.tn1intInventoryLevel.Size = New System.Drawing.Size(32, 18)
        Me.tn1intInventoryLevel.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(70, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(206, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Disable this rule when my inventory equals"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(237, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "60 mins maximum"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(237, 154)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "minute intervals"
        '
        'tn1intSpacingInterval
        '
        Me.tn1intSpacingInterval.Location = New System.Drawing.Point(199, 151)
        Me.tn1intSpacingInterval.Name = "tn1intSpacingInterval"
        Me.tn1intSpacingInterval.Size = New System.Drawing.Size(32, 18)
        Me.tn1intSpacingInterval.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(70, 154)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Space multiple listings in "
        '
        'dt1tEndTime
        '
        Me.dt1tEndTime.CustomFormat = "HH:mm"
        Me.dt1tEndTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1tEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt1tEndTime.Location = New System.Drawing.Point(252, 109)
        Me.dt1tEndTime.Name = "dt1tEndTime"
        Me.dt1tEndTime.ShowUpDown = True
        Me.dt1tEndTime.Size = New System.Drawing.Size(52, 18)
        Me.dt1tEndTime.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(221, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "and"
        '
        'dt1tStartTime
        '
        Me.dt1tStartTime.CustomFormat = "HH:mm"
        Me.dt1tStartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1tStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt1tStartTime.Location = New System.Drawing.Point(163, 109)
        Me.dt1tStartTime.Name = "dt1tStartTime"
        Me.dt1tStartTime.ShowUpDown = True
        Me.dt1tStartTime.Size = New System.Drawing.Size(52, 18)
        Me.dt1tStartTime.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(70, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Only list between"
        '
        'ch1bDisableRuleOnInventoryLevel
        '
        Me.ch1bDisableRuleOnInventoryLevel.AutoSize = True
        Me.ch1bDisableRuleOnInventoryLevel.Location = New System.Drawing.Point(42, 199)
        Me.ch1bDisableRuleOnInventoryLevel.Name = "ch1bDisableRuleOnInventoryLevel"
        Me.ch1bDisableRuleOnInventoryLevel.Size = New System.Drawing.Size(15, 14)
        Me.ch1bDisableRuleOnInventoryLevel.TabIndex = 5
        Me.ch1bDisableRuleOnInventoryLevel.UseVisualStyleBackColor = True
        '
        'ch1bSpaceMultipleListings
        '
        Me.ch1bSpaceMultipleListings.AutoSize = True
        Me.ch1bSpaceMultipleListings.Location = New System.Drawing.Point(42, 154)
        Me.ch1bSpaceMultipleListings.Name = "ch1bSpaceMultipleListings"
        Me.ch1bSpaceMultipleListings.Size = New System.Drawing.Size(15, 14)
        Me.ch1bSpaceMultipleListings.TabIndex = 4
        Me.ch1bSpaceMultipleListings.UseVisualStyleBackColor = True
        '
        'ch1bOnlyListBetweenTimes
        '
        Me.ch1bOnlyListBetweenTimes.AutoSize = True
        Me.ch1bOnlyListBetweenTimes.Location = New System.Drawing.Point(42, 113)
        Me.ch1bOnlyListBetweenTimes.Name = "ch1bOnlyListBetweenTimes"
        Me.ch1bOnlyListBetweenTimes.Size = New System.Drawing.Size(15, 14)
        Me.ch1bOnlyListBetweenTimes.TabIndex = 3
        Me.ch1bOnlyListBetweenTimes.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(131, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "listings active at all times"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(39, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Keep"
        '
        'cb1intMaxListingsActive
        '
        Me.cb1intMaxListingsActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb1intMaxListingsActive.FormattingEnabled = True
        Me.cb1intMaxListingsActive.Location = New System.Drawing.Point(77, 76)
        Me.cb1intMaxListingsActive.Name = "cb1intMaxListingsActive"
        Me.cb1intMaxListingsActive.Size = New System.Drawing.Size(48, 20)
        Me.cb1intMaxListingsActive.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.grpSCH)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(659, 260)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Tag = "2"
        Me.TabPage2.Text = "Scheduled"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'grpSCH
        '
        Me.grpSCH.Controls.Add(Me.gr2OptionalSettings)
        Me.grpSCH.Controls.Add(Me.dt2dtStartDate)
        Me.grpSCH.Controls.Add(Me.ch2bSat)
        Me.grpSCH.Controls.Add(Me.ch2bFri)
        Me.grpSCH.Controls.Add(Me.ch2bThu)
        Me.grpSCH.Controls.Add(Me.ch2bWed)
        Me.grpSCH.Controls.Add(Me.ch2bTue)
        Me.grpSCH.Controls.Add(Me.ch2bMon)
        Me.grpSCH.Controls.Add(Me.ch2bSun)
        Me.grpSCH.Controls.Add(Me.Label62)
        Me.grpSCH.Controls.Add(Me.Label61)
        Me.grpSCH.Controls.Add(Me.Label60)
        Me.grpSCH.Controls.Add(Me.Label59)
        Me.grpSCH.Controls.Add(Me.Label58)
        Me.grpSCH.Controls.Add(Me.Label57)
        Me.grpSCH.Controls.Add(Me.Label56)
        Me.grpSCH.Controls.Add(Me.Label55)
        Me.grpSCH.Controls.Add(Me.Label54)
        Me.grpSCH.Controls.Add(Me.tn2intNumWeeks)
        Me.grpSCH.Controls.Add(Me.tx2nvRuleName)
        Me.grpSCH.Controls.Add(Me.Label9)
        Me.grpSCH.Controls.Add(Me.dt2tStartTime)
        Me.grpSCH.Controls.Add(Me.Label14)
        Me.grpSCH.Controls.Add(Me.Label17)
        Me.grpSCH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSCH.Location = New System.Drawing.Point(3, 3)
        Me.grpSCH.Name = "grpSCH"
        Me.grpSCH.Size = New System.Drawing.Size(653, 254)
        Me.grpSCH.TabIndex = 1
        Me.grpSCH.TabStop = False
        Me.grpSCH.Text = "Rule Settings"
        '
        'gr2OptionalSettings
        '
        Me.gr2OptionalSettings.Controls.Add(Me.Label15)
        Me.gr2OptionalSettings.Controls.Add(Me.dt2tStopTime)
        Me.gr2OptionalSettings.Controls.Add(Me.Label13)
        Me.gr2OptionalSettings.Controls.Add(Me.dt2dtStopDate)
        Me.gr2OptionalSettings.Controls.Add(Me.Label12)
        Me.gr2OptionalSettings.Controls.Add(Me.ch2bStopListingOnDate)
        Me.gr2OptionalSettings.Controls.Add(Me.Label11)
        Me.gr2OptionalSettings.Controls.Add(Me.ch2bActiveListingLimit)
        Me.gr2OptionalSettings.Controls.Add(Me.tn2intMaxListingsActive)
        Me.gr2OptionalSettings.Controls.Add(Me.Label10)
        Me.gr2OptionalSettings.Controls.Add(Me.ch2bDisableRuleOnInventoryLevel)
        Me.gr2OptionalSettings.Controls.Add(Me.tn2intInventoryLevel)
        Me.gr2OptionalSettings.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gr2OptionalSettings.Location = New System.Drawing.Point(3, 125)
        Me.gr2OptionalSettings.Name = "gr2OptionalSettings"
        Me.gr2OptionalSettings.Size = New System.Drawing.Size(647, 126)
        Me.gr2OptionalSettings.TabIndex = 37
        Me.gr2OptionalSettings.TabStop = False
        Me.gr2OptionalSettings.Text = "Optional Settings"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(255, 44)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "local time"
        '
        'dt2tStopTime
        '
        Me.dt2tStopTime.CustomFormat = "HH:mm"
        Me.dt2tStopTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt2tStopTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt2tStopTime.Location = New System.Drawing.Point(197, 41)
        Me.dt2tStopTime.Name = "dt2tStopTime"
        Me.dt2tStopTime.ShowUpDown = True
        Me.dt2tStopTime.Size = New System.Drawing.Size(52, 18)
        Me.dt2tStopTime.TabIndex = 40
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(138, 44)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "Stop Time"
        '
        'dt2dtStopDate
        '
        Me.dt2dtStopDate.CustomFormat = "HH:mm"
        Me.dt2dtStopDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt2dtStopDate.Location = New System.Drawing.Point(199, 14)
        Me.dt2dtStopDate.Name = "dt2dtStopDate"
        Me.dt2dtStopDate.ShowUpDown = True
        Me.dt2dtStopDate.Size = New System.Drawing.Size(115, 18)
        Me.dt2dtStopDate.TabIndex = 38
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(138, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 13)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "Stop Date"
        '
        'ch2bStopListingOnDate
        '
        Me.ch2bStopListingOnDate.AutoSize = True
        Me.ch2bStopListingOnDate.Location = New System.Drawing.Point(109, 17)
        Me.ch2bStopListingOnDate.Name = "ch2bStopListingOnDate"
        Me.ch2bStopListingOnDate.Size = New System.Drawing.Size(15, 14)
        Me.ch2bStopListingOnDate.TabIndex = 20
        Me.ch2bStopListingOnDate.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(137, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(274, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Do not list if my active listings are greater than or equal to"
        '
        'ch2bActiveListingLimit
        '
        Me.ch2bActiveListingLimit.AutoSize = True
        Me.ch2bActiveListingLimit.Location = New System.Drawing.Point(109, 104)
        Me.ch2bActiveListingLimit.Name = "ch2bActiveListingLimit"
        Me.ch2bActiveListingLimit.Size = New System.Drawing.Size(15, 14)
        Me.ch2bActiveListingLimit.TabIndex = 17
        Me.ch2bActiveListingLimit.UseVisualStyleBackColor = True
        '
        'tn2intMaxListingsActive
        '
        Me.tn2intMaxListingsActive.Location = New System.Drawing.Point(417, 101)
        Me.tn2intMaxListingsActive.Name = "tn2intMaxListingsActive"
        Me.tn2intMaxListingsActive.Size = New System.Drawing.Size(32, 18)
        Me.tn2intMaxListingsActive.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(137, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(206, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Disable this rule when my inventory equals"
        '
        'ch2bDisableRuleOnInventoryLevel
        '
        Me.ch2bDisableRuleOnInventoryLevel.AutoSize = True
        Me.ch2bDisableRuleOnInventoryLevel.Location = New System.Drawing.Point(109, 80)
        Me.ch2bDisableRuleOnInventoryLevel.Name = "ch2bDisableRuleOnInventoryLevel"
        Me.ch2bDisableRuleOnInventoryLevel.Size = New System.Drawing.Size(15, 14)
        Me.ch2bDisableRuleOnInventoryLevel.TabIndex = 5
        Me.ch2bDisableRuleOnInventoryLevel.UseVisualStyleBackColor = True
        '
        'tn2intInventoryLevel
        '
        Me.tn2intInventoryLevel.Location = New System.Drawing.Point(349, 76)
        Me.tn2intInventoryLevel.Name = "tn2intInventoryLevel"
        Me.tn2intInventoryLevel.Size = New System.Drawing.Size(32, 18)
        Me.tn2intInventoryLevel.TabIndex = 16
        '
        'dt2dtStartDate
        '
        Me.dt2dtStartDate.CustomFormat = "HH:mm"
        Me.dt2dtStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt2dtStartDate.Location = New System.Drawing.Point(100, 98)
        Me.dt2dtStartDate.Name = "dt2dtStartDate"
        Me.dt2dtStartDate.ShowUpDown = True
        Me.dt2dtStartDate.Size = New System.Drawing.Size(115, 18)
        Me.dt2dtStartDate.TabIndex = 36
        '
        'ch2bSat
        '
        Me.ch2bSat.AutoSize = True
        Me.ch2bSat.Location = New System.Drawing.Point(615, 69)
        Me.ch2bSat.Name = "ch2bSat"
        Me.ch2bSat.Size = New System.Drawing.Size(15, 14)
        Me.ch2bSat.TabIndex = 35
        Me.ch2bSat.UseVisualStyleBackColor = True
        '
        'ch2bFri
        '
        Me.ch2bFri.AutoSize = True
        Me.ch2bFri.Location = New System.Drawing.Point(590, 69)
        Me.ch2bFri.Name = "ch2bFri"
        Me.ch2bFri.Size = New System.Drawing.Size(15, 14)
        Me.ch2bFri.TabIndex = 34
        Me.ch2bFri.UseVisualStyleBackColor = True
        '
        'ch2bThu
        '
        Me.ch2bThu.AutoSize = True
        Me.ch2bThu.Location = New System.Drawing.Point(559, 69)
        Me.ch2bThu.Name = "ch2bThu"
        Me.ch2bThu.Size = New System.Drawing.Size(15, 14)
        Me.ch2bThu.TabIndex = 33
        Me.ch2bThu.UseVisualStyleBackColor = True
        '
        'ch2bWed
        '
        Me.ch2bWed.AutoSize = True
        Me.ch2bWed.Location = New System.Drawing.Point(524, 69)
        Me.ch2bWed.Name = "ch2bWed"
        Me.ch2bWed.Size = New System.Drawing.Size(15, 14)
        Me.ch2bWed.TabIndex = 32
        Me.ch2bWed.UseVisualStyleBackColor = True
        '
        'ch2bTue
        '
        Me.ch2bTue.AutoSize = True
        Me.ch2bTue.Location = New System.Drawing.Point(493, 69)
        Me.ch2bTue.Name = "ch2bTue"
        Me.ch2bTue.Size = New System.Drawing.Size(15, 14)
        Me.ch2bTue.TabIndex = 31
        Me.ch2bTue.UseVisualStyleBackColor = True
        '
        'ch2bMon
        '
        Me.ch2bMon.AutoSize = True
        Me.ch2bMon.Location = New System.Drawing.Point(458, 69)
        Me.ch2bMon.Name = "ch2bMon"
        Me.ch2bMon.Size = New System.Drawing.Size(15, 14)
        Me.ch2bMon.TabIndex = 30
        Me.ch2bMon.UseVisualStyleBackColor = True
        '
        'ch2bSun
        '
        Me.ch2bSun.AutoSize = True
        Me.ch2bSun.Location = New System.Drawing.Point(425, 69)
        Me.ch2bSun.Name = "ch2bSun"
        Me.ch2bSun.Size = New System.Drawing.Size(15, 14)
        Me.ch2bSun.TabIndex = 29
        Me.ch2bSun.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(612, 53)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(23, 13)
        Me.Label62.TabIndex = 28
        Me.Label62.Text = "Sat"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(587, 53)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(18, 13)
        Me.Label61.TabIndex = 27
        Me.Label61.Text = "Fri"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(556, 53)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(24, 13)
        Me.Label60.TabIndex = 26
        Me.Label60.Text = "Thu"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(521, 53)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(28, 13)
        Me.Label59.TabIndex = 25
        Me.Label59.Text = "Wed"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(490, 53)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 13)
        Me.Label58.TabIndex = 24
        Me.Label58.Text = "Tue"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(455, 53)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(28, 13)
        Me.Label57.TabIndex = 23
        Me.Label57.Text = "Mon"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(422, 53)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(26, 13)
        Me.Label56.TabIndex = 22
        Me.Label56.Text = "Sun"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(294, 66)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(119, 13)
        Me.Label55.TabIndex = 21
        Me.Label55.Text = "local time on these days"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(181, 66)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(49, 13)
        Me.Label54.TabIndex = 20
        Me.Label54.Text = "weeks at"
        '
        'tn2intNumWeeks
        '
        Me.tn2intNumWeeks.Location = New System.Drawing.Point(143, 63)
        Me.tn2intNumWeeks.Name = "tn2intNumWeeks"
        Me.tn2intNumWeeks.Size = New System.Drawing.Size(32, 18)
        Me.tn2intNumWeeks.TabIndex = 19
        '
        'tx2nvRuleName
        '
        Me.tx2nvRuleName.Location = New System.Drawing.Point(163, 27)
        Me.tx2nvRuleName.Name = "tx2nvRuleName"
        Me.tx2nvRuleName.Size = New System.Drawing.Size(203, 18)
        Me.tx2nvRuleName.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(99, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Rule Name"
        '
        'dt2tStartTime
        '
        Me.dt2tStartTime.CustomFormat = "HH:mm"
        Me.dt2tStartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt2tStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt2tStartTime.Location = New System.Drawing.Point(236, 63)
        Me.dt2tStartTime.Name = "dt2tStartTime"
        Me.dt2tStartTime.ShowUpDown = True
        Me.dt2tStartTime.Size = New System.Drawing.Size(52, 18)
        Me.dt2tStartTime.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(39, 101)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 13)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Start Date"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(39, 66)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(98, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "List my items every "
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.grpRLSTOnce)
        Me.TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(659, 260)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Tag = "3"
        Me.TabPage3.Text = "Relist Once"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'grpRLSTOnce
        '
        Me.grpRLSTOnce.Controls.Add(Me.ra3bRelistAtSpecificTime)
        Me.grpRLSTOnce.Controls.Add(Me.Label26)
        Me.grpRLSTOnce.Controls.Add(Me.cb3intRelistNumHours)
        Me.grpRLSTOnce.Controls.Add(Me.cb3intRelistNumDays)
        Me.grpRLSTOnce.Controls.Add(Me.ra3bRelistAfterAPeriod)
        Me.grpRLSTOnce.Controls.Add(Me.ra3bRelistImmediatelyIfItemDoesNotSell)
        Me.grpRLSTOnce.Controls.Add(Me.Label16)
        Me.grpRLSTOnce.Controls.Add(Me.tx3nvRuleName)
        Me.grpRLSTOnce.Controls.Add(Me.Label18)
        Me.grpRLSTOnce.Controls.Add(Me.Label21)
        Me.grpRLSTOnce.Controls.Add(Me.DateTimePicker3)
        Me.grpRLSTOnce.Controls.Add(Me.Label24)
        Me.grpRLSTOnce.Controls.Add(Me.ch3bAddBestOffer)
        Me.grpRLSTOnce.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpRLSTOnce.Location = New System.Drawing.Point(0, 0)
        Me.grpRLSTOnce.Name = "grpRLSTOnce"
        Me.grpRLSTOnce.Size = New System.Drawing.Size(659, 260)
        Me.grpRLSTOnce.TabIndex = 1
        Me.grpRLSTOnce.TabStop = False
        Me.grpRLSTOnce.Text = "Rule Settings"
        '
        'ra3bRelistAtSpecificTime
        '
        Me.ra3bRelistAtSpecificTime.AutoSize = True
        Me.ra3bRelistAtSpecificTime.Location = New System.Drawing.Point(41, 156)
        Me.ra3bRelistAtSpecificTime.Name = "ra3bRelistAtSpecificTime"
        Me.ra3bRelistAtSpecificTime.Size = New System.Drawing.Size(62, 17)
        Me.ra3bRelistAtSpecificTime.TabIndex = 25
        Me.ra3bRelistAtSpecificTime.Text = "Relist at"
        Me.ra3bRelistAtSpecificTime.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(315, 124)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(33, 13)
        Me.Label26.TabIndex = 24
        Me.Label26.Text = "hours"
        '
        'cb3intRelistNumHours
        '
        Me.cb3intRelistNumHours.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb3intRelistNumHours.FormattingEnabled = True
        Me.cb3intRelistNumHours.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cb3intRelistNumHours.Location = New System.Drawing.Point(256, 121)
        Me.cb3intRelistNumHours.Name = "cb3intRelistNumHours"
        Me.cb3intRelistNumHours.Size = New System.Drawing.Size(48, 20)
        Me.cb3intRelistNumHours.TabIndex = 23
        '
        'cb3intRelistNumDays
        '
        Me.cb3intRelistNumDays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb3intRelistNumDays.FormattingEnabled = True
        Me.cb3intRelistNumDays.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cb3intRelistNumDays.Location = New System.Drawing.Point(167, 121)
        Me.cb3intRelistNumDays.Name = "cb3intRelistNumDays"
        Me.cb3intRelistNumDays.Size = New System.Drawing.Size(48, 20)
        Me.cb3intRelistNumDays.TabIndex = 22
        '
        'ra3bRelistAfterAPeriod
        '
        Me.ra3bRelistAfterAPeriod.AutoSize = True
        Me.ra3bRelistAfterAPeriod.Location = New System.Drawing.Point(41, 122)
        Me.ra3bRelistAfterAPeriod.Name = "ra3bRelistAfterAPeriod"
        Me.ra3bRelistAfterAPeriod.Size = New System.Drawing.Size(124, 17)
        Me.ra3bRelistAfterAPeriod.TabIndex = 21
        Me.ra3bRelistAfterAPeriod.Text = "Relist with a delay of "
        Me.ra3bRelistAfterAPeriod.UseVisualStyleBackColor = True
        '
        'ra3bRelistImmediatelyIfItemDoesNotSell
        '
        Me.ra3bRelistImmediatelyIfItemDoesNotSell.AutoSize = True
        Me.ra3bRelistImmediatelyIfItemDoesNotSell.Checked = True
        Me.ra3bRelistImmediatelyIfItemDoesNotSell.Location = New System.Drawing.Point(42, 90)
        Me.ra3bRelistImmediatelyIfItemDoesNotSell.Name = "ra3bRelistImmediatelyIfItemDoesNotSell"
        Me.ra3bRelistImmediatelyIfItemDoesNotSell.Size = New System.Drawing.Size(152, 17)
        Me.ra3bRelistImmediatelyIfItemDoesNotSell.TabIndex = 20
        Me.ra3bRelistImmediatelyIfItemDoesNotSell.TabStop = True
        Me.ra3bRelistImmediatelyIfItemDoesNotSell.Text = "Relist after items do not sell"
        Me.ra3bRelistImmediatelyIfItemDoesNotSell.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(160, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(321, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "This rule relists your items once in the same format if they do not sell"
        '
        'tx3nvRuleName
        '
        Me.tx3nvRuleName.Location = New System.Drawing.Point(163, 27)
        Me.tx3nvRuleName.Name = "tx3nvRuleName"
        Me.tx3nvRuleName.Size = New System.Drawing.Size(203, 18)
        Me.tx3nvRuleName.TabIndex = 18
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(99, 30)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 13)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Rule Name"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(221, 124)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 13)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "days"
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.CustomFormat = "HH:mm"
        Me.DateTimePicker3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker3.Location = New System.Drawing.Point(106, 155)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.ShowUpDown = True
        Me.DateTimePicker3.Size = New System.Drawing.Size(52, 18)
        Me.DateTimePicker3.TabIndex = 10
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(164, 158)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 13)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "local time"
        '
        'ch3bAddBestOffer
        '
        Me.ch3bAddBestOffer.AutoSize = True
        Me.ch3bAddBestOffer.Location = New System.Drawing.Point(42, 195)
        Me.ch3bAddBestOffer.Name = "ch3bAddBestOffer"
        Me.ch3bAddBestOffer.Size = New System.Drawing.Size(95, 17)
        Me.ch3bAddBestOffer.TabIndex = 5
        Me.ch3bAddBestOffer.Text = "Add Best Offer"
        Me.ch3bAddBestOffer.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.grpRLSTShop)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(659, 260)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Tag = "4"
        Me.TabPage4.Text = "Relist in Shop"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'grpRLSTShop
        '
        Me.grpRLSTShop.Controls.Add(Me.ra4bRelistAtSpecificTime)
        Me.grpRLSTShop.Controls.Add(Me.Label23)
        Me.grpRLSTShop.Controls.Add(Me.cb4intRelistNumHours)
        Me.grpRLSTShop.Controls.Add(Me.cb4intRelistNumDays)
        Me.grpRLSTShop.Controls.Add(Me.ra4bRelistAfterAPeriod)
        Me.grpRLSTShop.Controls.Add(Me.ra4bRelistImmediatelyIfItemDoesNotSell)
        Me.grpRLSTShop.Controls.Add(Me.Label28)
        Me.grpRLSTShop.Controls.Add(Me.dt4tStartTime)
        Me.grpRLSTShop.Controls.Add(Me.Label29)
        Me.grpRLSTShop.Controls.Add(Me.ch4bAddBestOffer)
        Me.grpRLSTShop.Controls.Add(Me.ch4bFeaturedPlus)
        Me.grpRLSTShop.Controls.Add(Me.ch4bHighlight)
        Me.grpRLSTShop.Controls.Add(Me.ch4bBorder)
        Me.grpRLSTShop.Controls.Add(Me.ch4bBold)
        Me.grpRLSTShop.Controls.Add(Me.cb4intDuration)
        Me.grpRLSTShop.Controls.Add(Me.Label63)
        Me.grpRLSTShop.Controls.Add(Me.tn4intQuantity)
        Me.grpRLSTShop.Controls.Add(Me.Label25)
        Me.grpRLSTShop.Controls.Add(Me.lblCurrencyString)
        Me.grpRLSTShop.Controls.Add(Me.td4decBINPrice)
        Me.grpRLSTShop.Controls.Add(Me.Label22)
        Me.grpRLSTShop.Controls.Add(Me.Label20)
        Me.grpRLSTShop.Controls.Add(Me.Label19)
        Me.grpRLSTShop.Controls.Add(Me.tx4nvRuleName)
        Me.grpRLSTShop.Controls.Add(Me.Label27)
        Me.grpRLSTShop.Controls.Add(Me.tn4intNumTimesToRelist)
        Me.grpRLSTShop.Controls.Add(Me.ch4bGallery)
        Me.grpRLSTShop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpRLSTShop.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRLSTShop.Location = New System.Drawing.Point(0, 0)
        Me.grpRLSTShop.Name = "grpRLSTShop"
        Me.grpRLSTShop.Size = New System.Drawing.Size(659, 260)
        Me.grpRLSTShop.TabIndex = 1
        Me.grpRLSTShop.TabStop = False
        Me.grpRLSTShop.Text = "Rule Settings"
        '
        'ra4bRelistAtSpecificTime
        '
        Me.ra4bRelistAtSpecificTime.AutoSize = True
        Me.ra4bRelistAtSpecificTime.Location = New System.Drawing.Point(60, 206)
        Me.ra4bRelistAtSpecificTime.Name = "ra4bRelistAtSpecificTime"
        Me.ra4bRelistAtSpecificTime.Size = New System.Drawing.Size(62, 17)
        Me.ra4bRelistAtSpecificTime.TabIndex = 43
        Me.ra4bRelistAtSpecificTime.Text = "Relist at"
        Me.ra4bRelistAtSpecificTime.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(335, 185)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(33, 13)
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "hours"
        '
        'cb4intRelistNumHours
        '
        Me.cb4intRelistNumHours.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb4intRelistNumHours.FormattingEnabled = True
        Me.cb4intRelistNumHours.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cb4intRelistNumHours.Location = New System.Drawing.Point(281, 182)
        Me.cb4intRelistNumHours.Name = "cb4intRelistNumHours"
        Me.cb4intRelistNumHours.Size = New System.Drawing.Size(48, 20)
        Me.cb4intRelistNumHours.TabIndex = 41
        '
        'cb4intRelistNumDays
        '
        Me.cb4intRelistNumDays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb4intRelistNumDays.FormattingEnabled = True
        Me.cb4intRelistNumDays.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cb4intRelistNumDays.Location = New System.Drawing.Point(192, 182)
        Me.cb4intRelistNumDays.Name = "cb4intRelistNumDays"
        Me.cb4intRelistNumDays.Size = New System.Drawing.Size(48, 20)
        Me.cb4intRelistNumDays.TabIndex = 40
        '
        'ra4bRelistAfterAPeriod
        '
        Me.ra4bRelistAfterAPeriod.AutoSize = True
        Me.ra4bRelistAfterAPeriod.Location = New System.Drawing.Point(61, 183)
        Me.ra4bRelistAfterAPeriod.Name = "ra4bRelistAfterAPeriod"
        Me.ra4bRelistAfterAPeriod.Size = New System.Drawing.Size(124, 17)
        Me.ra4bRelistAfterAPeriod.TabIndex = 39
        Me.ra4bRelistAfterAPeriod.Text = "Relist with a delay of "
        Me.ra4bRelistAfterAPeriod.UseVisualStyleBackColor = True
        '
        'ra4bRelistImmediatelyIfItemDoesNotSell
        '
        Me.ra4bRelistImmediatelyIfItemDoesNotSell.AutoSize = True
        Me.ra4bRelistImmediatelyIfItemDoesNotSell.Checked = True
        Me.ra4bRelistImmediatelyIfItemDoesNotSell.Location = New System.Drawing.Point(61, 160)
        Me.ra4bRelistImmediatelyIfItemDoesNotSell.Name = "ra4bRelistImmediatelyIfItemDoesNotSell"
        Me.ra4bRelistImmediatelyIfItemDoesNotSell.Size = New System.Drawing.Size(152, 17)
        Me.ra4bRelistImmediatelyIfItemDoesNotSell.TabIndex = 38
        Me.ra4bRelistImmediatelyIfItemDoesNotSell.TabStop = True
        Me.ra4bRelistImmediatelyIfItemDoesNotSell.Text = "Relist after items do not sell"
        Me.ra4bRelistImmediatelyIfItemDoesNotSell.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(246, 185)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 13)
        Me.Label28.TabIndex = 37
        Me.Label28.Text = "days"
        '
        'dt4tStartTime
        '
        Me.dt4tStartTime.CustomFormat = "HH:mm"
        Me.dt4tStartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt4tStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt4tStartTime.Location = New System.Drawing.Point(129, 206)
        Me.dt4tStartTime.Name = "dt4tStartTime"
        Me.dt4tStartTime.ShowUpDown = True
        Me.dt4tStartTime.Size = New System.Drawing.Size(52, 18)
        Me.dt4tStartTime.TabIndex = 36
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(189, 208)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(50, 13)
        Me.Label29.TabIndex = 35
        Me.Label29.Text = "local time"
        '
        'ch4bAddBestOffer
        '
        Me.ch4bAddBestOffer.AutoSize = True
        Me.ch4bAddBestOffer.Location = New System.Drawing.Point(60, 230)
        Me.ch4bAddBestOffer.Name = "ch4bAddBestOffer"
        Me.ch4bAddBestOffer.Size = New System.Drawing.Size(95, 17)
        Me.ch4bAddBestOffer.TabIndex = 34
        Me.ch4bAddBestOffer.Text = "Add Best Offer"
        Me.ch4bAddBestOffer.UseVisualStyleBackColor = True
        '
        'ch4bFeaturedPlus
        '
        Me.ch4bFeaturedPlus.AutoSize = True
        Me.ch4bFeaturedPlus.Location = New System.Drawing.Point(317, 129)
        Me.ch4bFeaturedPlus.Name = "ch4bFeaturedPlus"
        Me.ch4bFeaturedPlus.Size = New System.Drawing.Size(91, 17)
        Me.ch4bFeaturedPlus.TabIndex = 33
        Me.ch4bFeaturedPlus.Text = "Featured Plus"
        Me.ch4bFeaturedPlus.UseVisualStyleBackColor = True
        '
        'ch4bHighlight
        '
        Me.ch4bHighlight.AutoSize = True
        Me.ch4bHighlight.Location = New System.Drawing.Point(244, 129)
        Me.ch4bHighlight.Name = "ch4bHighlight"
        Me.ch4bHighlight.Size = New System.Drawing.Size(66, 17)
        Me.ch4bHighlight.TabIndex = 32
        Me.ch4bHighlight.Text = "Highlight"
        Me.ch4bHighlight.UseVisualStyleBackColor = True
        '
        'ch4bBorder
        '
        Me.ch4bBorder.AutoSize = True
        Me.ch4bBorder.Location = New System.Drawing.Point(181, 129)
        Me.ch4bBorder.Name = "ch4bBorder"
        Me.ch4bBorder.Size = New System.Drawing.Size(57, 17)
        Me.ch4bBorder.TabIndex = 31
        Me.ch4bBorder.Text = "Border"
        Me.ch4bBorder.UseVisualStyleBackColor = True
        '
        'ch4bBold
        '
        Me.ch4bBold.AutoSize = True
        Me.ch4bBold.Location = New System.Drawing.Point(124, 129)
        Me.ch4bBold.Name = "ch4bBold"
        Me.ch4bBold.Size = New System.Drawing.Size(47, 17)
        Me.ch4bBold.TabIndex = 30
        Me.ch4bBold.Text = "Bold"
        Me.ch4bBold.UseVisualStyleBackColor = True
        '
        'cb4intDuration
        '
        Me.cb4intDuration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb4intDuration.FormattingEnabled = True
        Me.cb4intDuration.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cb4intDuration.Location = New System.Drawing.Point(272, 97)
        Me.cb4intDuration.Name = "cb4intDuration"
        Me.cb4intDuration.Size = New System.Drawing.Size(97, 20)
        Me.cb4intDuration.TabIndex = 29
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(269, 82)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(55, 13)
        Me.Label63.TabIndex = 28
        Me.Label63.Text = "Duration"
        '
        'tn4intQuantity
        '
        Me.tn4intQuantity.Location = New System.Drawing.Point(181, 97)
        Me.tn4intQuantity.Name = "tn4intQuantity"
        Me.tn4intQuantity.Size = New System.Drawing.Size(51, 18)
        Me.tn4intQuantity.TabIndex = 27
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(178, 81)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(54, 13)
        Me.Label25.TabIndex = 26
        Me.Label25.Text = "Quantity"
        '
        'lblCurrencyString
        '
        Me.lblCurrencyString.AutoSize = True
        Me.lblCurrencyString.Location = New System.Drawing.Point(62, 100)
        Me.lblCurrencyString.Name = "lblCurrencyString"
        Me.lblCurrencyString.Size = New System.Drawing.Size(13, 13)
        Me.lblCurrencyString.TabIndex = 24
        Me.lblCurrencyString.Text = "$"
        '
        'td4decBINPrice
        '
        Me.td4decBINPrice.Location = New System.Drawing.Point(81, 97)
        Me.td4decBINPrice.Name = "td4decBINPrice"
        Me.td4decBINPrice.Size = New System.Drawing.Size(60, 18)
        Me.td4decBINPrice.TabIndex = 23
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(57, 81)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(102, 13)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "Buy It Now Price"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(36, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(118, 13)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "Number of times to relist"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(372, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(257, 44)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "This rule enables you to relist your items a fixed number of times in the same fo" & _
            "rmat. If they do not sell they will be moved to your shop"
        '
        'tx4nvRuleName
        '
        Me.tx4nvRuleName.Location = New System.Drawing.Point(163, 27)
        Me.tx4nvRuleName.Name = "tx4nvRuleName"
        Me.tx4nvRuleName.Size = New System.Drawing.Size(203, 18)
        Me.tx4nvRuleName.TabIndex = 18
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(99, 30)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(58, 13)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "Rule Name"
        '
        'tn4intNumTimesToRelist
        '
        Me.tn4intNumTimesToRelist.Location = New System.Drawing.Point(163, 53)
        Me.tn4intNumTimesToRelist.Name = "tn4intNumTimesToRelist"
        Me.tn4intNumTimesToRelist.Size = New System.Drawing.Size(32, 18)
        Me.tn4intNumTimesToRelist.TabIndex = 16
        '
        'ch4bGallery
        '
        Me.ch4bGallery.AutoSize = True
        Me.ch4bGallery.Location = New System.Drawing.Point(60, 129)
        Me.ch4bGallery.Name = "ch4bGallery"
        Me.ch4bGallery.Size = New System.Drawing.Size(58, 17)
        Me.ch4bGallery.TabIndex = 5
        Me.ch4bGallery.Text = "Gallery"
        Me.ch4bGallery.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.grpRLSTNoSale)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(659, 260)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Tag = "5"
        Me.TabPage5.Text = "Relist no sale"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'grpRLSTNoSale
        '
        Me.grpRLSTNoSale.Controls.Add(Me.ra5bRelistAtSpecificTime)
        Me.grpRLSTNoSale.Controls.Add(Me.Label30)
        Me.grpRLSTNoSale.Controls.Add(Me.cb5intRelistNumHours)
        Me.grpRLSTNoSale.Controls.Add(Me.cb5intRelistNumDays)
        Me.grpRLSTNoSale.Controls.Add(Me.ra5bRelistAfterAPeriod)
        Me.grpRLSTNoSale.Controls.Add(Me.ra5bRelistImmediatelyIfItemDoesNotSell)
        Me.grpRLSTNoSale.Controls.Add(Me.Label31)
        Me.grpRLSTNoSale.Controls.Add(Me.tx5nvRuleName)
        Me.grpRLSTNoSale.Controls.Add(Me.Label32)
        Me.grpRLSTNoSale.Controls.Add(Me.Label33)
        Me.grpRLSTNoSale.Controls.Add(Me.dt5tStartTime)
        Me.grpRLSTNoSale.Controls.Add(Me.Label34)
        Me.grpRLSTNoSale.Controls.Add(Me.ch5bAddBestOffer)
        Me.grpRLSTNoSale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpRLSTNoSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRLSTNoSale.Location = New System.Drawing.Point(0, 0)
        Me.grpRLSTNoSale.Name = "grpRLSTNoSale"
        Me.grpRLSTNoSale.Size = New System.Drawing.Size(659, 260)
        Me.grpRLSTNoSale.TabIndex = 2
        Me.grpRLSTNoSale.TabStop = False
        Me.grpRLSTNoSale.Text = "Rule Settings"
        '
        'ra5bRelistAtSpecificTime
        '
        Me.ra5bRelistAtSpecificTime.AutoSize = True
        Me.ra5bRelistAtSpecificTime.Location = New System.Drawing.Point(41, 156)
        Me.ra5bRelistAtSpecificTime.Name = "ra5bRelistAtSpecificTime"
        Me.ra5bRelistAtSpecificTime.Size = New System.Drawing.Size(62, 17)
        Me.ra5bRelistAtSpecificTime.TabIndex = 25
        Me.ra5bRelistAtSpecificTime.Text = "Relist at"
        Me.ra5bRelistAtSpecificTime.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(315, 124)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(33, 13)
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "hours"
        '
        'cb5intRelistNumHours
        '
        Me.cb5intRelistNumHours.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb5intRelistNumHours.FormattingEnabled = True
        Me.cb5intRelistNumHours.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cb5intRelistNumHours.Location = New System.Drawing.Point(256, 121)
        Me.cb5intRelistNumHours.Name = "cb5intRelistNumHours"
        Me.cb5intRelistNumHours.Size = New System.Drawing.Size(48, 20)
        Me.cb5intRelistNumHours.TabIndex = 23
        '
        'cb5intRelistNumDays
        '
        Me.cb5intRelistNumDays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb5intRelistNumDays.FormattingEnabled = True
        Me.cb5intRelistNumDays.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cb5intRelistNumDays.Location = New System.Drawing.Point(167, 121)
        Me.cb5intRelistNumDays.Name = "cb5intRelistNumDays"
        Me.cb5intRelistNumDays.Size = New System.Drawing.Size(48, 20)
        Me.cb5intRelistNumDays.TabIndex = 22
        '
        'ra5bRelistAfterAPeriod
        '
        Me.ra5bRelistAfterAPeriod.AutoSize = True
        Me.ra5bRelistAfterAPeriod.Location = New System.Drawing.Point(41, 122)
        Me.ra5bRelistAfterAPeriod.Name = "ra5bRelistAfterAPeriod"
        Me.ra5bRelistAfterAPeriod.Size = New System.Drawing.Size(124, 17)
        Me.ra5bRelistAfterAPeriod.TabIndex = 21
        Me.ra5bRelistAfterAPeriod.Text = "Relist with a delay of "
        Me.ra5bRelistAfterAPeriod.UseVisualStyleBackColor = True
        '
        'ra5bRelistImmediatelyIfItemDoesNotSell
        '
        Me.ra5bRelistImmediatelyIfItemDoesNotSell.AutoSize = True
        Me.ra5bRelistImmediatelyIfItemDoesNotSell.Checked = True
        Me.ra5bRelistImmediatelyIfItemDoesNotSell.Location = New System.Drawing.Point(42, 90)
        Me.ra5bRelistImmediatelyIfItemDoesNotSell.Name = "ra5bRelistImmediatelyIfItemDoesNotSell"
        Me.ra5bRelistImmediatelyIfItemDoesNotSell.Size = New System.Drawing.Size(152, 17)
        Me.ra5bRelistImmediatelyIfItemDoesNotSell.TabIndex = 20
        Me.ra5bRelistImmediatelyIfItemDoesNotSell.TabStop = True
        Me.ra5bRelistImmediatelyIfItemDoesNotSell.Text = "Relist after items do not sell"
        Me.ra5bRelistImmediatelyIfItemDoesNotSell.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(160, 48)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(315, 13)
        Me.Label31.TabIndex = 19
        Me.Label31.Text = "This rule enables you to relist your items continuously until they sell"
        '
        'tx5nvRuleName
        '
        Me.tx5nvRuleName.Location = New System.Drawing.Point(163, 27)
        Me.tx5nvRuleName.Name = "tx5nvRuleName"
        Me.tx5nvRuleName.Size = New System.Drawing.Size(203, 18)
        Me.tx5nvRuleName.TabIndex = 18
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(99, 30)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(58, 13)
        Me.Label32.TabIndex = 17
        Me.Label32.Text = "Rule Name"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(221, 124)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(29, 13)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "days"
        '
        'dt5tStartTime
        '
        Me.dt5tStartTime.CustomFormat = "HH:mm"
        Me.dt5tStartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt5tStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt5tStartTime.Location = New System.Drawing.Point(106, 155)
        Me.dt5tStartTime.Name = "dt5tStartTime"
        Me.dt5tStartTime.ShowUpDown = True
        Me.dt5tStartTime.Size = New System.Drawing.Size(52, 18)
        Me.dt5tStartTime.TabIndex = 10
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(164, 158)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(50, 13)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "local time"
        '
        'ch5bAddBestOffer
        '
        Me.ch5bAddBestOffer.AutoSize = True
        Me.ch5bAddBestOffer.Location = New System.Drawing.Point(42, 195)
        Me.ch5bAddBestOffer.Name = "ch5bAddBestOffer"
        Me.ch5bAddBestOffer.Size = New System.Drawing.Size(95, 17)
        Me.ch5bAddBestOffer.TabIndex = 5
        Me.ch5bAddBestOffer.Text = "Add Best Offer"
        Me.ch5bAddBestOffer.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.grpRLSTSaleOrNot)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(659, 260)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Tag = "6"
        Me.TabPage6.Text = "Relist sale or not"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'grpRLSTSaleOrNot
        '
        Me.grpRLSTSaleOrNot.Controls.Add(Me.ra6bRelistAtSpecificTime)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.Label36)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.cb6intRelistNumHours)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.cb6intRelistNumDays)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.ra6bRelistAfterAPeriod)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.ra6bRelistImmediatelyIfItemDoesNotSell)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.Label37)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.dt6tStartTime)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.Label38)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.Label35)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.tx6nvRuleName)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.Label45)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.tn6intInventoryLevel)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.Label46)
        Me.grpRLSTSaleOrNot.Controls.Add(Me.ch6bDisableRuleOnInventoryLevel)
        Me.grpRLSTSaleOrNot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpRLSTSaleOrNot.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRLSTSaleOrNot.Location = New System.Drawing.Point(0, 0)
        Me.grpRLSTSaleOrNot.Name = "grpRLSTSaleOrNot"
        Me.grpRLSTSaleOrNot.Size = New System.Drawing.Size(659, 260)
        Me.grpRLSTSaleOrNot.TabIndex = 1
        Me.grpRLSTSaleOrNot.TabStop = False
        Me.grpRLSTSaleOrNot.Text = "Rule Settings"
        '
        'ra6bRelistAtSpecificTime
        '
        Me.ra6bRelistAtSpecificTime.AutoSize = True
        Me.ra6bRelistAtSpecificTime.Location = New System.Drawing.Point(41, 157)
        Me.ra6bRelistAtSpecificTime.Name = "ra6bRelistAtSpecificTime"
        Me.ra6bRelistAtSpecificTime.Size = New System.Drawing.Size(62, 17)
        Me.ra6bRelistAtSpecificTime.TabIndex = 34
        Me.ra6bRelistAtSpecificTime.Text = "Relist at"
        Me.ra6bRelistAtSpecificTime.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(315, 125)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 13)
        Me.Label36.TabIndex = 33
        Me.Label36.Text = "hours"
        '
        'cb6intRelistNumHours
        '
        Me.cb6intRelistNumHours.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb6intRelistNumHours.FormattingEnabled = True
        Me.cb6intRelistNumHours.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cb6intRelistNumHours.Location = New System.Drawing.Point(256, 122)
        Me.cb6intRelistNumHours.Name = "cb6intRelistNumHours"
        Me.cb6intRelistNumHours.Size = New System.Drawing.Size(48, 20)
        Me.cb6intRelistNumHours.TabIndex = 32
        '
        'cb6intRelistNumDays
        '
        Me.cb6intRelistNumDays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb6intRelistNumDays.FormattingEnabled = True
        Me.cb6intRelistNumDays.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cb6intRelistNumDays.Location = New System.Drawing.Point(167, 122)
        Me.cb6intRelistNumDays.Name = "cb6intRelistNumDays"
        Me.cb6intRelistNumDays.Size = New System.Drawing.Size(48, 20)
        Me.cb6intRelistNumDays.TabIndex = 31
        '
        'ra6bRelistAfterAPeriod
        '
        Me.ra6bRelistAfterAPeriod.AutoSize = True
        Me.ra6bRelistAfterAPeriod.Location = New System.Drawing.Point(41, 123)
        Me.ra6bRelistAfterAPeriod.Name = "ra6bRelistAfterAPeriod"
        Me.ra6bRelistAfterAPeriod.Size = New System.Drawing.Size(124, 17)
        Me.ra6bRelistAfterAPeriod.TabIndex = 30
        Me.ra6bRelistAfterAPeriod.Text = "Relist with a delay of "
        Me.ra6bRelistAfterAPeriod.UseVisualStyleBackColor = True
        '
        'ra6bRelistImmediatelyIfItemDoesNotSell
        '
        Me.ra6bRelistImmediatelyIfItemDoesNotSell.AutoSize = True
        Me.ra6bRelistImmediatelyIfItemDoesNotSell.Checked = True
        Me.ra6bRelistImmediatelyIfItemDoesNotSell.Location = New System.Drawing.Point(42, 91)
        Me.ra6bRelistImmediatelyIfItemDoesNotSell.Name = "ra6bRelistImmediatelyIfItemDoesNotSell"
        Me.ra6bRelistImmediatelyIfItemDoesNotSell.Size = New System.Drawing.Size(152, 17)
        Me.ra6bRelistImmediatelyIfItemDoesNotSell.TabIndex = 29
        Me.ra6bRelistImmediatelyIfItemDoesNotSell.TabStop = True
        Me.ra6bRelistImmediatelyIfItemDoesNotSell.Text = "Relist after items do not sell"
        Me.ra6bRelistImmediatelyIfItemDoesNotSell.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(221, 125)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(29, 13)
        Me.Label37.TabIndex = 28
        Me.Label37.Text = "days"
        '
        'dt6tStartTime
        '
        Me.dt6tStartTime.CustomFormat = "HH:mm"
        Me.dt6tStartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt6tStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt6tStartTime.Location = New System.Drawing.Point(106, 156)
        Me.dt6tStartTime.Name = "dt6tStartTime"
        Me.dt6tStartTime.ShowUpDown = True
        Me.dt6tStartTime.Size = New System.Drawing.Size(52, 18)
        Me.dt6tStartTime.TabIndex = 27
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(164, 159)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(50, 13)
        Me.Label38.TabIndex = 26
        Me.Label38.Text = "local time"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(161, 48)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(303, 13)
        Me.Label35.TabIndex = 20
        Me.Label35.Text = "This rule enables you to relist your items whether they sell or not"
        '
        'tx6nvRuleName
        '
        Me.tx6nvRuleName.Location = New System.Drawing.Point(163, 27)
        Me.tx6nvRuleName.Name = "tx6nvRuleName"
        Me.tx6nvRuleName.Size = New System.Drawing.Size(203, 18)
        Me.tx6nvRuleName.TabIndex = 18
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(99, 30)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(58, 13)
        Me.Label45.TabIndex = 17
        Me.Label45.Text = "Rule Name"
        '
        'tn6intInventoryLevel
        '
        Me.tn6intInventoryLevel.Location = New System.Drawing.Point(282, 197)
        Me.tn6intInventoryLevel.Name = "tn6intInventoryLevel"
        Me.tn6intInventoryLevel.Size = New System.Drawing.Size(32, 18)
        Me.tn6intInventoryLevel.TabIndex = 16
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(70, 200)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(206, 13)
        Me.Label46.TabIndex = 15
        Me.Label46.Text = "Disable this rule when my inventory equals"
        '
        'ch6bDisableRuleOnInventoryLevel
        '
        Me.ch6bDisableRuleOnInventoryLevel.AutoSize = True
        Me.ch6bDisableRuleOnInventoryLevel.Location = New System.Drawing.Point(42, 199)
        Me.ch6bDisableRuleOnInventoryLevel.Name = "ch6bDisableRuleOnInventoryLevel"
        Me.ch6bDisableRuleOnInventoryLevel.Size = New System.Drawing.Size(15, 14)
        Me.ch6bDisableRuleOnInventoryLevel.TabIndex = 5
        Me.ch6bDisableRuleOnInventoryLevel.UseVisualStyleBackColor = True
        '
        'grpEdit
        '
        Me.grpEdit.Controls.Add(Me.txtAutomationId)
        Me.grpEdit.Controls.Add(Me.btnAddNewCancel)
        Me.grpEdit.Controls.Add(Me.btnEditSave)
        Me.grpEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEdit.Location = New System.Drawing.Point(0, 0)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(673, 45)
        Me.grpEdit.TabIndex = 23
        Me.grpEdit.TabStop = False
        Me.grpEdit.Text = "Edit"
        '
        'txtAutomationId
        '
        Me.txtAutomationId.AutoSize = True
        Me.txtAutomationId.Location = New System.Drawing.Point(20, 17)
        Me.txtAutomationId.Name = "txtAutomationId"
        Me.txtAutomationId.Size = New System.Drawing.Size(13, 13)
        Me.txtAutomationId.TabIndex = 16
        Me.txtAutomationId.Text = "0"
        Me.txtAutomationId.Visible = False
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
        'frmProAutomation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 600)
        Me.Controls.Add(Me.SplitContainer3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProAutomation"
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
        Me.grpAutomationRules.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpFNA.ResumeLayout(False)
        Me.grpFNA.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.grpSCH.ResumeLayout(False)
        Me.grpSCH.PerformLayout()
        Me.gr2OptionalSettings.ResumeLayout(False)
        Me.gr2OptionalSettings.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.grpRLSTOnce.ResumeLayout(False)
        Me.grpRLSTOnce.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.grpRLSTShop.ResumeLayout(False)
        Me.grpRLSTShop.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.grpRLSTNoSale.ResumeLayout(False)
        Me.grpRLSTNoSale.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.grpRLSTSaleOrNot.ResumeLayout(False)
        Me.grpRLSTSaleOrNot.PerformLayout()
        Me.grpEdit.ResumeLayout(False)
        Me.grpEdit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
