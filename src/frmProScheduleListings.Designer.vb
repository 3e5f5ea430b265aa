<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProScheduleListings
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
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProScheduleListings))
        Dim DataSourceColumnBinder1 As New XPTable.Models.DataSourceColumnBinder
        Dim DataSourceColumnBinder2 As New XPTable.Models.DataSourceColumnBinder
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip1 = New System.Windows.Forms.Samples.HeaderStrip
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.grpListOptions = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboListingWindow = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblStaggerListingsPeriod = New System.Windows.Forms.Label
        Me.txtStaggerListPeriod = New System.Windows.Forms.TextBox
        Me.chkStaggerListings = New System.Windows.Forms.CheckBox
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip4 = New System.Windows.Forms.Samples.HeaderStrip
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.txtListingIn = New System.Windows.Forms.Label
        Me.TimePicker = New System.Windows.Forms.DateTimePicker
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.lblTimeToList = New System.Windows.Forms.Label
        Me.txtTimeToList = New System.Windows.Forms.Label
        Me.lblListingTime = New System.Windows.Forms.Label
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip2 = New System.Windows.Forms.Samples.HeaderStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbAddSelectedToSchedule = New System.Windows.Forms.ToolStripButton
        Me.tsbDeleteSelectedSavedItems = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.cmsXPTable = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.tscboShowListed = New System.Windows.Forms.Samples.HeaderStrip
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiShowListed = New System.Windows.Forms.ToolStripMenuItem
        Me.XPTable2 = New XPTable.Models.Table
        Me.ColumnModel2 = New XPTable.Models.ColumnModel
        Me.cmsXPTable2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TableModel2 = New XPTable.Models.TableModel
        Me.tmrUpdateSchedules = New System.Windows.Forms.Timer(Me.components)
        Me.btnViewLog = New System.Windows.Forms.Button
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.HeaderStrip1.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.grpListOptions.SuspendLayout()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        Me.HeaderStrip4.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.HeaderStrip2.SuspendLayout()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.Panel2.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.tscboShowListed.SuspendLayout()
        CType(Me.XPTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(692, 600)
        Me.SplitContainer1.SplitterDistance = 241
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.HeaderStrip1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Size = New System.Drawing.Size(241, 600)
        Me.SplitContainer2.SplitterDistance = 25
        Me.SplitContainer2.SplitterWidth = 1
        Me.SplitContainer2.TabIndex = 0
        '
        'HeaderStrip1
        '
        Me.HeaderStrip1.AutoSize = False
        Me.HeaderStrip1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip1.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3})
        Me.HeaderStrip1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip1.Name = "HeaderStrip1"
        Me.HeaderStrip1.Size = New System.Drawing.Size(241, 25)
        Me.HeaderStrip1.TabIndex = 0
        Me.HeaderStrip1.Text = "HeaderStrip1"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(101, 22)
        Me.ToolStripLabel3.Text = "List Options"
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer4.Panel1.Controls.Add(Me.grpListOptions)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer4.Panel2.Controls.Add(Me.SplitContainer7)
        Me.SplitContainer4.Size = New System.Drawing.Size(241, 574)
        Me.SplitContainer4.SplitterDistance = 287
        Me.SplitContainer4.TabIndex = 0
        '
        'grpListOptions
        '
        Me.grpListOptions.Controls.Add(Me.btnViewLog)
        Me.grpListOptions.Controls.Add(Me.Label2)
        Me.grpListOptions.Controls.Add(Me.cboListingWindow)
        Me.grpListOptions.Controls.Add(Me.Label1)
        Me.grpListOptions.Controls.Add(Me.lblStaggerListingsPeriod)
        Me.grpListOptions.Controls.Add(Me.txtStaggerListPeriod)
        Me.grpListOptions.Controls.Add(Me.chkStaggerListings)
        Me.grpListOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpListOptions.Location = New System.Drawing.Point(0, 0)
        Me.grpListOptions.Name = "grpListOptions"
        Me.grpListOptions.Size = New System.Drawing.Size(241, 287)
        Me.grpListOptions.TabIndex = 0
        Me.grpListOptions.TabStop = False
        Me.grpListOptions.Text = "List Options"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 162)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 89)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "If eBay is unable to list your item at the specified time then it will still be l" & _
            "isted within the window time. Outside of this time it will not be listed."
        '
        'cboListingWindow
        '
        Me.cboListingWindow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboListingWindow.FormattingEnabled = True
        Me.cboListingWindow.Location = New System.Drawing.Point(116, 133)
        Me.cboListingWindow.Name = "cboListingWindow"
        Me.cboListingWindow.Size = New System.Drawing.Size(100, 21)
        Me.cboListingWindow.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "List Windows (mins)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblStaggerListingsPeriod
        '
        Me.lblStaggerListingsPeriod.AutoSize = True
        Me.lblStaggerListingsPeriod.Enabled = False
        Me.lblStaggerListingsPeriod.Location = New System.Drawing.Point(3, 49)
        Me.lblStaggerListingsPeriod.Name = "lblStaggerListingsPeriod"
        Me.lblStaggerListingsPeriod.Size = New System.Drawing.Size(107, 13)
        Me.lblStaggerListingsPeriod.TabIndex = 2
        Me.lblStaggerListingsPeriod.Text = "Stagger Period (mins)"
        '
        'txtStaggerListPeriod
        '
        Me.txtStaggerListPeriod.Enabled = False
        Me.txtStaggerListPeriod.Location = New System.Drawing.Point(116, 46)
        Me.txtStaggerListPeriod.Name = "txtStaggerListPeriod"
        Me.txtStaggerListPeriod.Size = New System.Drawing.Size(37, 20)
        Me.txtStaggerListPeriod.TabIndex = 1
        Me.txtStaggerListPeriod.Text = "0"
        '
        'chkStaggerListings
        '
        Me.chkStaggerListings.AutoSize = True
        Me.chkStaggerListings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkStaggerListings.Location = New System.Drawing.Point(30, 23)
        Me.chkStaggerListings.Name = "chkStaggerListings"
        Me.chkStaggerListings.Size = New System.Drawing.Size(101, 17)
        Me.chkStaggerListings.TabIndex = 0
        Me.chkStaggerListings.Text = "Stagger Listings"
        Me.chkStaggerListings.UseVisualStyleBackColor = True
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer7.IsSplitterFixed = True
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.HeaderStrip4)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.txtListingIn)
        Me.SplitContainer7.Panel2.Controls.Add(Me.TimePicker)
        Me.SplitContainer7.Panel2.Controls.Add(Me.MonthCalendar1)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lblTimeToList)
        Me.SplitContainer7.Panel2.Controls.Add(Me.txtTimeToList)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lblListingTime)
        Me.SplitContainer7.Size = New System.Drawing.Size(241, 283)
        Me.SplitContainer7.SplitterDistance = 25
        Me.SplitContainer7.SplitterWidth = 1
        Me.SplitContainer7.TabIndex = 12
        '
        'HeaderStrip4
        '
        Me.HeaderStrip4.AutoSize = False
        Me.HeaderStrip4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip4.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel4})
        Me.HeaderStrip4.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip4.Name = "HeaderStrip4"
        Me.HeaderStrip4.Size = New System.Drawing.Size(241, 25)
        Me.HeaderStrip4.TabIndex = 0
        Me.HeaderStrip4.Text = "HeaderStrip4"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(78, 22)
        Me.ToolStripLabel4.Text = "List Time"
        '
        'txtListingIn
        '
        Me.txtListingIn.AutoSize = True
        Me.txtListingIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtListingIn.Location = New System.Drawing.Point(87, 230)
        Me.txtListingIn.Name = "txtListingIn"
        Me.txtListingIn.Size = New System.Drawing.Size(49, 13)
        Me.txtListingIn.TabIndex = 11
        Me.txtListingIn.Text = "--/--/-- --:--"
        '
        'TimePicker
        '
        Me.TimePicker.CustomFormat = "HH:mm"
        Me.TimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimePicker.Location = New System.Drawing.Point(81, 189)
        Me.TimePicker.Name = "TimePicker"
        Me.TimePicker.ShowUpDown = True
        Me.TimePicker.Size = New System.Drawing.Size(72, 18)
        Me.TimePicker.TabIndex = 7
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonthCalendar1.Location = New System.Drawing.Point(6, 9)
        Me.MonthCalendar1.MaxSelectionCount = 1
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 1
        '
        'lblTimeToList
        '
        Me.lblTimeToList.AutoSize = True
        Me.lblTimeToList.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeToList.Location = New System.Drawing.Point(12, 215)
        Me.lblTimeToList.Name = "lblTimeToList"
        Me.lblTimeToList.Size = New System.Drawing.Size(61, 13)
        Me.lblTimeToList.TabIndex = 9
        Me.lblTimeToList.Text = "Time To List"
        '
        'txtTimeToList
        '
        Me.txtTimeToList.AutoSize = True
        Me.txtTimeToList.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimeToList.Location = New System.Drawing.Point(87, 215)
        Me.txtTimeToList.Name = "txtTimeToList"
        Me.txtTimeToList.Size = New System.Drawing.Size(49, 13)
        Me.txtTimeToList.TabIndex = 10
        Me.txtTimeToList.Text = "--/--/-- --:--"
        '
        'lblListingTime
        '
        Me.lblListingTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListingTime.Location = New System.Drawing.Point(6, 192)
        Me.lblListingTime.Name = "lblListingTime"
        Me.lblListingTime.Size = New System.Drawing.Size(72, 17)
        Me.lblListingTime.TabIndex = 8
        Me.lblListingTime.Text = "Listing Time"
        Me.lblListingTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer8)
        Me.SplitContainer3.Size = New System.Drawing.Size(447, 600)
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
        Me.HeaderStrip2.Size = New System.Drawing.Size(447, 25)
        Me.HeaderStrip2.TabIndex = 0
        Me.HeaderStrip2.Text = "HeaderStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripLabel1.Text = "Saved Items"
        '
        'SplitContainer8
        '
        Me.SplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer8.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer8.IsSplitterFixed = True
        Me.SplitContainer8.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.Controls.Add(Me.ToolStrip1)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer8.Size = New System.Drawing.Size(447, 574)
        Me.SplitContainer8.SplitterDistance = 25
        Me.SplitContainer8.SplitterWidth = 2
        Me.SplitContainer8.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddSelectedToSchedule, Me.tsbDeleteSelectedSavedItems})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(447, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbAddSelectedToSchedule
        '
        Me.tsbAddSelectedToSchedule.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbAddSelectedToSchedule.Image = CType(ComponentResourceManager.GetObject("tsbAddSelectedToSchedule.Image"), System.Drawing.Image)
        Me.tsbAddSelectedToSchedule.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddSelectedToSchedule.Name = "tsbAddSelectedToSchedule"
        Me.tsbAddSelectedToSchedule.Size = New System.Drawing.Size(145, 22)
        Me.tsbAddSelectedToSchedule.Text = "Add Selected to Schedule"
        '
        'tsbDeleteSelectedSavedItems
        '
        Me.tsbDeleteSelectedSavedItems.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDeleteSelectedSavedItems.Image = CType(ComponentResourceManager.GetObject("tsbDeleteSelectedSavedItems.Image"), System.Drawing.Image)
        Me.tsbDeleteSelectedSavedItems.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDeleteSelectedSavedItems.Name = "tsbDeleteSelectedSavedItems"
        Me.tsbDeleteSelectedSavedItems.Size = New System.Drawing.Size(157, 22)
        Me.tsbDeleteSelectedSavedItems.Text = "Delete Selected Saved Items"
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
        Me.SplitContainer5.Size = New System.Drawing.Size(447, 547)
        Me.SplitContainer5.SplitterDistance = 195
        Me.SplitContainer5.TabIndex = 0
        '
        'XPTable
        '
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.ContextMenuStrip = Me.cmsXPTable
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = DataSourceColumnBinder1
        Me.XPTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XPTable.FullRowSelect = True
        Me.XPTable.Location = New System.Drawing.Point(0, 0)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(447, 195)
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
        Me.SplitContainer6.Panel2.Controls.Add(Me.XPTable2)
        Me.SplitContainer6.Size = New System.Drawing.Size(447, 348)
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
        Me.tscboShowListed.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripDropDownButton1})
        Me.tscboShowListed.Location = New System.Drawing.Point(0, 0)
        Me.tscboShowListed.Name = "tscboShowListed"
        Me.tscboShowListed.Size = New System.Drawing.Size(447, 25)
        Me.tscboShowListed.TabIndex = 0
        Me.tscboShowListed.Text = "HeaderStrip3"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripLabel2.Text = "Scheduled Items"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiShowListed})
        Me.ToolStripDropDownButton1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripDropDownButton1.ForeColor = System.Drawing.Color.White
        Me.ToolStripDropDownButton1.Image = CType(ComponentResourceManager.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripDropDownButton1.Text = "Options"
        '
        'tsmiShowListed
        '
        Me.tsmiShowListed.CheckOnClick = True
        Me.tsmiShowListed.ForeColor = System.Drawing.Color.Black
        Me.tsmiShowListed.Name = "tsmiShowListed"
        Me.tsmiShowListed.Size = New System.Drawing.Size(143, 22)
        Me.tsmiShowListed.Text = "Show Listed"
        '
        'XPTable2
        '
        Me.XPTable2.ColumnModel = Me.ColumnModel2
        Me.XPTable2.ContextMenuStrip = Me.cmsXPTable2
        Me.XPTable2.DataMember = Nothing
        Me.XPTable2.DataSourceColumnBinder = DataSourceColumnBinder2
        Me.XPTable2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XPTable2.FullRowSelect = True
        Me.XPTable2.Location = New System.Drawing.Point(0, 0)
        Me.XPTable2.Name = "XPTable2"
        Me.XPTable2.Size = New System.Drawing.Size(447, 322)
        Me.XPTable2.TabIndex = 2
        Me.XPTable2.TableModel = Me.TableModel2
        Me.XPTable2.Text = "Table2"
        '
        'cmsXPTable2
        '
        Me.cmsXPTable2.Name = "cmsXPTable"
        Me.cmsXPTable2.Size = New System.Drawing.Size(61, 4)
        Me.cmsXPTable2.Text = "Print"
        '
        'btnViewLog
        '
        Me.btnViewLog.Location = New System.Drawing.Point(158, 254)
        Me.btnViewLog.Name = "btnViewLog"
        Me.btnViewLog.Size = New System.Drawing.Size(75, 23)
        Me.btnViewLog.TabIndex = 6
        Me.btnViewLog.Text = "View Log"
        Me.btnViewLog.UseVisualStyleBackColor = True
        '
        'frmProScheduleListings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 600)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProScheduleListings"
        Me.Text = "frmProScheduleListings"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.HeaderStrip1.ResumeLayout(False)
        Me.HeaderStrip1.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.grpListOptions.ResumeLayout(False)
        Me.grpListOptions.PerformLayout()
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.Panel2.PerformLayout()
        Me.SplitContainer7.ResumeLayout(False)
        Me.HeaderStrip4.ResumeLayout(False)
        Me.HeaderStrip4.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.HeaderStrip2.ResumeLayout(False)
        Me.HeaderStrip2.PerformLayout()
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.Panel1.PerformLayout()
        Me.SplitContainer8.Panel2.ResumeLayout(False)
        Me.SplitContainer8.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        Me.tscboShowListed.ResumeLayout(False)
        Me.tscboShowListed.PerformLayout()
        CType(Me.XPTable2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip1 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip2 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents txtListingIn As System.Windows.Forms.Label
    Friend WithEvents txtTimeToList As System.Windows.Forms.Label
    Friend WithEvents lblListingTime As System.Windows.Forms.Label
    Friend WithEvents lblTimeToList As System.Windows.Forms.Label
    Friend WithEvents TimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents ColumnModel2 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel2 As XPTable.Models.TableModel
    Friend WithEvents tmrUpdateSchedules As System.Windows.Forms.Timer
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents XPTable2 As XPTable.Models.Table
    Friend WithEvents grpListOptions As System.Windows.Forms.GroupBox
    Friend WithEvents lblStaggerListingsPeriod As System.Windows.Forms.Label
    Friend WithEvents txtStaggerListPeriod As System.Windows.Forms.TextBox
    Friend WithEvents chkStaggerListings As System.Windows.Forms.CheckBox
    Friend WithEvents cmsXPTable As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tscboShowListed As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip4 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmsXPTable2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiShowListed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboListingWindow As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer8 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddSelectedToSchedule As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDeleteSelectedSavedItems As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnViewLog As System.Windows.Forms.Button
End Class
