<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProSelling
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
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Selling")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Awaiting Checkout")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Awaiting Payment")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Payment Pending")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Awaiting Shipping")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sold", New System.Windows.Forms.TreeNode() {TreeNode10, TreeNode11, TreeNode12, TreeNode13})
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Awaiting Feedback")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Feedback", New System.Windows.Forms.TreeNode() {TreeNode15})
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pending Listing")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Scheduled Items", New System.Windows.Forms.TreeNode() {TreeNode17})
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Inventory")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProSelling))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateListingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateListingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ListMultipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.UpdateTemplatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InitialSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TemplateAdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.UpdateSavedListingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportSavedListingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ResetTokenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.SubmitErrorReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BuyingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WatchListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MisspelledToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbSubscribeToFull = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdCommerceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip1 = New System.Windows.Forms.Samples.HeaderStrip
        Me.tslTreeView = New System.Windows.Forms.ToolStripLabel
        Me.tv1 = New System.Windows.Forms.TreeView
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip2 = New System.Windows.Forms.Samples.HeaderStrip
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tscboUsers = New System.Windows.Forms.ToolStripComboBox
        Me.UpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiShowWatch = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiShowSelling = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiRestore = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiExit = New System.Windows.Forms.ToolStripMenuItem
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.hbSold = New System.Windows.Forms.ToolStripButton
        Me.hbSelling = New System.Windows.Forms.ToolStripButton
        Me.hbWatching = New System.Windows.Forms.ToolStripButton
        Me.tsbChangeUser = New System.Windows.Forms.ToolStripButton
        Me.tsbCheckMessages = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.HeaderStrip1.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.ToolStripContainer1.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.CreateListingToolStripMenuItem, Me.AdminToolStripMenuItem, Me.BuyingToolStripMenuItem, Me.tsbSubscribeToFull, Me.HelpToolStripMenuItem, Me.AdCommerceToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'CreateListingToolStripMenuItem
        '
        Me.CreateListingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateListingToolStripMenuItem1, Me.ListMultipToolStripMenuItem})
        Me.CreateListingToolStripMenuItem.Name = "CreateListingToolStripMenuItem"
        Me.CreateListingToolStripMenuItem.Size = New System.Drawing.Size(91, 20)
        Me.CreateListingToolStripMenuItem.Text = "&Create Listing"
        '
        'CreateListingToolStripMenuItem1
        '
        Me.CreateListingToolStripMenuItem1.Name = "CreateListingToolStripMenuItem1"
        Me.CreateListingToolStripMenuItem1.Size = New System.Drawing.Size(146, 22)
        Me.CreateListingToolStripMenuItem1.Text = "Create Listing"
        '
        'ListMultipToolStripMenuItem
        '
        Me.ListMultipToolStripMenuItem.Name = "ListMultipToolStripMenuItem"
        Me.ListMultipToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ListMultipToolStripMenuItem.Text = "List Multiple"
        '
        'AdminToolStripMenuItem
        '
        Me.AdminToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.ToolStripSeparator1, Me.UpdateTemplatesToolStripMenuItem, Me.PreferencesToolStripMenuItem, Me.InitialSetupToolStripMenuItem, Me.TemplateAdminToolStripMenuItem, Me.ToolStripSeparator2, Me.UpdateSavedListingsToolStripMenuItem, Me.ImportSavedListingsToolStripMenuItem, Me.ToolStripSeparator3, Me.ResetTokenToolStripMenuItem, Me.ToolStripSeparator4, Me.SubmitErrorReportToolStripMenuItem, Me.ToolStripSeparator8})
        Me.AdminToolStripMenuItem.Name = "AdminToolStripMenuItem"
        Me.AdminToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.AdminToolStripMenuItem.Text = "&Admin"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(267, 6)
        '
        'UpdateTemplatesToolStripMenuItem
        '
        Me.UpdateTemplatesToolStripMenuItem.Name = "UpdateTemplatesToolStripMenuItem"
        Me.UpdateTemplatesToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.UpdateTemplatesToolStripMenuItem.Text = "Update Templates"
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.PreferencesToolStripMenuItem.Text = "Preferences"
        '
        'InitialSetupToolStripMenuItem
        '
        Me.InitialSetupToolStripMenuItem.Name = "InitialSetupToolStripMenuItem"
        Me.InitialSetupToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.InitialSetupToolStripMenuItem.Text = "Update Categories etc"
        '
        'TemplateAdminToolStripMenuItem
        '
        Me.TemplateAdminToolStripMenuItem.Name = "TemplateAdminToolStripMenuItem"
        Me.TemplateAdminToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.TemplateAdminToolStripMenuItem.Text = "Template Admin"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(267, 6)
        '
        'UpdateSavedListingsToolStripMenuItem
        '
        Me.UpdateSavedListingsToolStripMenuItem.Name = "UpdateSavedListingsToolStripMenuItem"
        Me.UpdateSavedListingsToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.UpdateSavedListingsToolStripMenuItem.Text = "Update Saved Listings item condition"
        '
        'ImportSavedListingsToolStripMenuItem
        '
        Me.ImportSavedListingsToolStripMenuItem.Name = "ImportSavedListingsToolStripMenuItem"
        Me.ImportSavedListingsToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.ImportSavedListingsToolStripMenuItem.Text = "Import saved listings"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(267, 6)
        '
        'ResetTokenToolStripMenuItem
        '
        Me.ResetTokenToolStripMenuItem.Name = "ResetTokenToolStripMenuItem"
        Me.ResetTokenToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.ResetTokenToolStripMenuItem.Text = "Reset Token"
        Me.ResetTokenToolStripMenuItem.ToolTipText = "This will reset your token and is onlu needed if you get a token error message"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(267, 6)
        '
        'SubmitErrorReportToolStripMenuItem
        '
        Me.SubmitErrorReportToolStripMenuItem.Name = "SubmitErrorReportToolStripMenuItem"
        Me.SubmitErrorReportToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.SubmitErrorReportToolStripMenuItem.Text = "Submit Error Report"
        '
        'BuyingToolStripMenuItem
        '
        Me.BuyingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WatchListToolStripMenuItem, Me.SearchToolStripMenuItem, Me.MisspelledToolStripMenuItem})
        Me.BuyingToolStripMenuItem.Name = "BuyingToolStripMenuItem"
        Me.BuyingToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.BuyingToolStripMenuItem.Text = "Buying"
        '
        'WatchListToolStripMenuItem
        '
        Me.WatchListToolStripMenuItem.Name = "WatchListToolStripMenuItem"
        Me.WatchListToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.WatchListToolStripMenuItem.Text = "Watch List"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.SearchToolStripMenuItem.Text = "Search"
        '
        'MisspelledToolStripMenuItem
        '
        Me.MisspelledToolStripMenuItem.Name = "MisspelledToolStripMenuItem"
        Me.MisspelledToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.MisspelledToolStripMenuItem.Text = "Misspelled"
        '
        'tsbSubscribeToFull
        '
        Me.tsbSubscribeToFull.BackColor = System.Drawing.Color.DeepPink
        Me.tsbSubscribeToFull.Name = "tsbSubscribeToFull"
        Me.tsbSubscribeToFull.Size = New System.Drawing.Size(148, 20)
        Me.tsbSubscribeToFull.Text = "Subscribe to Full Version"
        Me.tsbSubscribeToFull.Visible = False
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'AdCommerceToolStripMenuItem
        '
        Me.AdCommerceToolStripMenuItem.Name = "AdCommerceToolStripMenuItem"
        Me.AdCommerceToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.AdCommerceToolStripMenuItem.Text = "Ad Commerce"
        Me.AdCommerceToolStripMenuItem.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(5)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Margin = New System.Windows.Forms.Padding(5)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.SplitContainer1.Size = New System.Drawing.Size(1016, 660)
        Me.SplitContainer1.SplitterDistance = 156
        Me.SplitContainer1.TabIndex = 2
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Size = New System.Drawing.Size(156, 660)
        Me.SplitContainer2.SplitterDistance = 331
        Me.SplitContainer2.TabIndex = 0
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
        Me.SplitContainer3.Panel1.Controls.Add(Me.HeaderStrip1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.tv1)
        Me.SplitContainer3.Size = New System.Drawing.Size(156, 331)
        Me.SplitContainer3.SplitterDistance = 25
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 0
        '
        'HeaderStrip1
        '
        Me.HeaderStrip1.AutoSize = False
        Me.HeaderStrip1.BackColor = System.Drawing.Color.Blue
        Me.HeaderStrip1.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip1.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslTreeView})
        Me.HeaderStrip1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip1.Name = "HeaderStrip1"
        Me.HeaderStrip1.Size = New System.Drawing.Size(156, 25)
        Me.HeaderStrip1.TabIndex = 0
        Me.HeaderStrip1.Text = "HeaderStrip1"
        '
        'tslTreeView
        '
        Me.tslTreeView.Name = "tslTreeView"
        Me.tslTreeView.Size = New System.Drawing.Size(61, 22)
        Me.tslTreeView.Text = "Selling"
        '
        'tv1
        '
        Me.tv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv1.Location = New System.Drawing.Point(0, 0)
        Me.tv1.Name = "tv1"
        TreeNode9.Name = "nodSelling"
        TreeNode9.Text = "Selling"
        TreeNode10.Name = "nodAwaitingCheckout"
        TreeNode10.Text = "Awaiting Checkout"
        TreeNode11.Name = "nodAwaitingPayment"
        TreeNode11.Text = "Awaiting Payment"
        TreeNode12.Name = "nodPaymentPending"
        TreeNode12.Text = "Payment Pending"
        TreeNode13.Name = "nodAwaitingShipping"
        TreeNode13.Text = "Awaiting Shipping"
        TreeNode14.Name = "nodSold"
        TreeNode14.Text = "Sold"
        TreeNode15.Name = "nodAwaitingFeedback"
        TreeNode15.Text = "Awaiting Feedback"
        TreeNode16.Name = "nodFeedback"
        TreeNode16.Text = "Feedback"
        TreeNode17.Name = "nodPendingListing"
        TreeNode17.Text = "Pending Listing"
        TreeNode18.Name = "nodScheduledItems"
        TreeNode18.Text = "Scheduled Items"
        TreeNode19.Name = "nodInventory"
        TreeNode19.Text = "Inventory"
        Me.tv1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode9, TreeNode14, TreeNode16, TreeNode18, TreeNode19})
        Me.tv1.Size = New System.Drawing.Size(156, 305)
        Me.tv1.TabIndex = 0
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.IsSplitterFixed = True
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.HeaderStrip2)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer4.Size = New System.Drawing.Size(156, 325)
        Me.SplitContainer4.SplitterDistance = 25
        Me.SplitContainer4.SplitterWidth = 1
        Me.SplitContainer4.TabIndex = 0
        '
        'HeaderStrip2
        '
        Me.HeaderStrip2.AutoSize = False
        Me.HeaderStrip2.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip2.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip2.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip2.Name = "HeaderStrip2"
        Me.HeaderStrip2.Size = New System.Drawing.Size(156, 25)
        Me.HeaderStrip2.TabIndex = 0
        Me.HeaderStrip2.Text = "HeaderStrip2"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(156, 299)
        Me.Panel2.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.BottomToolStripPanel.Controls.Add(Me.ToolStrip3)
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(1016, 660)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(1016, 710)
        Me.ToolStripContainer1.TabIndex = 4
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.hbSold, Me.ToolStripSeparator7, Me.hbSelling, Me.ToolStripSeparator6, Me.hbWatching})
        Me.ToolStrip3.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(273, 25)
        Me.ToolStrip3.TabIndex = 94
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscboUsers, Me.tsbChangeUser, Me.tsbCheckMessages, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(204, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tscboUsers
        '
        Me.tscboUsers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscboUsers.Name = "tscboUsers"
        Me.tscboUsers.Size = New System.Drawing.Size(121, 25)
        '
        'UpdateTimer
        '
        Me.UpdateTimer.Interval = 30000
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiShowWatch, Me.tsmiShowSelling, Me.ToolStripSeparator5, Me.tsmiRestore, Me.ToolStripSeparator9, Me.tsmiExit})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(177, 104)
        '
        'tsmiShowWatch
        '
        Me.tsmiShowWatch.Name = "tsmiShowWatch"
        Me.tsmiShowWatch.Size = New System.Drawing.Size(176, 22)
        Me.tsmiShowWatch.Text = "Show Buying Alerts"
        Me.tsmiShowWatch.Visible = False
        '
        'tsmiShowSelling
        '
        Me.tsmiShowSelling.Name = "tsmiShowSelling"
        Me.tsmiShowSelling.Size = New System.Drawing.Size(176, 22)
        Me.tsmiShowSelling.Text = "Show Selling Alerts"
        Me.tsmiShowSelling.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(173, 6)
        '
        'tsmiRestore
        '
        Me.tsmiRestore.Name = "tsmiRestore"
        Me.tsmiRestore.Size = New System.Drawing.Size(176, 22)
        Me.tsmiRestore.Text = "Restore"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(173, 6)
        '
        'tsmiExit
        '
        Me.tsmiExit.Name = "tsmiExit"
        Me.tsmiExit.Size = New System.Drawing.Size(176, 22)
        Me.tsmiExit.Text = "Exit"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "DalriRa"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(267, 6)
        '
        'hbSold
        '
        Me.hbSold.Image = My.Resources.Resources.cashier1
        Me.hbSold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.hbSold.Name = "hbSold"
        Me.hbSold.Size = New System.Drawing.Size(82, 22)
        Me.hbSold.Text = "Sold Items"
        Me.hbSold.ToolTipText = "Last refresh of Sold Items"
        '
        'hbSelling
        '
        Me.hbSelling.Image = My.Resources.Resources.auction_hammer1
        Me.hbSelling.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.hbSelling.Name = "hbSelling"
        Me.hbSelling.Size = New System.Drawing.Size(94, 22)
        Me.hbSelling.Text = "Selling Items"
        Me.hbSelling.ToolTipText = "Last refresh of Selling Items"
        '
        'hbWatching
        '
        Me.hbWatching.Image = My.Resources.Resources.heart1
        Me.hbWatching.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.hbWatching.Name = "hbWatching"
        Me.hbWatching.Size = New System.Drawing.Size(82, 22)
        Me.hbWatching.Text = "Watch List"
        Me.hbWatching.ToolTipText = "Last refresh of Watch List"
        '
        'tsbChangeUser
        '
        Me.tsbChangeUser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbChangeUser.Image = CType(resources.GetObject("tsbChangeUser.Image"), System.Drawing.Image)
        Me.tsbChangeUser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbChangeUser.Name = "tsbChangeUser"
        Me.tsbChangeUser.Size = New System.Drawing.Size(78, 22)
        Me.tsbChangeUser.Text = "Change User"
        '
        'tsbCheckMessages
        '
        Me.tsbCheckMessages.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbCheckMessages.Image = CType(resources.GetObject("tsbCheckMessages.Image"), System.Drawing.Image)
        Me.tsbCheckMessages.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCheckMessages.Name = "tsbCheckMessages"
        Me.tsbCheckMessages.Size = New System.Drawing.Size(98, 22)
        Me.tsbCheckMessages.Text = "Check Messages"
        Me.tsbCheckMessages.Visible = False
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripButton1.Text = "Invoice"
        Me.ToolStripButton1.Visible = False
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripButton2.Text = "MyeBaySelling"
        Me.ToolStripButton2.Visible = False
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(123, 22)
        Me.ToolStripButton3.Text = "TurboListerImport"
        Me.ToolStripButton3.Visible = False
        '
        'frmProSelling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmProSelling"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DalriRa Pro"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.HeaderStrip1.ResumeLayout(False)
        Me.HeaderStrip1.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.BottomToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip1 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip2 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents tv1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents tslTreeView As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents hbSold As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hbSelling As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hbWatching As System.Windows.Forms.ToolStripButton
    Friend WithEvents AdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateListingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents tscboUsers As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsbChangeUser As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCheckMessages As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents InitialSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuyingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WatchListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MisspelledToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiShowWatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShowSelling As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UpdateTemplatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbSubscribeToFull As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TemplateAdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateListingToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListMultipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdCommerceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateSavedListingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportSavedListingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ResetTokenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SubmitErrorReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
End Class
