<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataSourceColumnBinder1 As XPTable.Models.DataSourceColumnBinder
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearch))
        DataSourceColumnBinder1 = New XPTable.Models.DataSourceColumnBinder()
        Me.ColumnModel1 = New XPTable.Models.ColumnModel()
        Me.TableModel1 = New XPTable.Models.TableModel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SPB = New System.Windows.Forms.ProgressBar()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cmbCategory = New System.Windows.Forms.ComboBox()
        Me.cmbSubSearch = New System.Windows.Forms.ComboBox()
        Me.cmbPreviousSearches = New System.Windows.Forms.ComboBox()
        Me.btnSearch = New Lybra.Forms.Controls.HoverGradientButton()
        Me.btnRefresh = New Lybra.Forms.Controls.HoverGradientButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.radIcons = New Ctl3d.Ctl3dRadioButton()
        Me.radGrid = New Ctl3d.Ctl3dRadioButton()
        Me.FlowPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.XPTable = New XPTable.Models.Table()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblPage = New System.Windows.Forms.Label()
        Me.chkShowEnded = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.chkSearchDescriptions = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkWrongCategory = New System.Windows.Forms.CheckBox()
        Me.btnShowItems = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtToPrice = New System.Windows.Forms.TextBox()
        Me.txtFromPrice = New System.Windows.Forms.TextBox()
        Me.chkItemsPriced = New System.Windows.Forms.CheckBox()
        Me.cboListingsTime = New System.Windows.Forms.ComboBox()
        Me.cboListings1 = New System.Windows.Forms.ComboBox()
        Me.chkListings = New System.Windows.Forms.CheckBox()
        Me.cboCondition = New System.Windows.Forms.ComboBox()
        Me.chkItemCondition = New System.Windows.Forms.CheckBox()
        Me.chkListedAsLots = New System.Windows.Forms.CheckBox()
        Me.chkCompleted = New System.Windows.Forms.CheckBox()
        Me.chkGetItFast = New System.Windows.Forms.CheckBox()
        Me.chkBuyItNow = New System.Windows.Forms.CheckBox()
        Me.chkPayPal = New System.Windows.Forms.CheckBox()
        Me.txtPostcode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.cboLocation = New System.Windows.Forms.ComboBox()
        Me.chkLocation = New System.Windows.Forms.CheckBox()
        Me.btnAddToWatchList = New System.Windows.Forms.Button()
        Me.lblTotalNumEntriesLabel = New System.Windows.Forms.Label()
        Me.lblNumMatches = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.btnNextPage = New System.Windows.Forms.PictureBox()
        Me.btnPreviousPage = New System.Windows.Forms.PictureBox()
        Me.lblNumToReturn = New System.Windows.Forms.Label()
        Me.cmbNumEntries = New System.Windows.Forms.ComboBox()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.btnNextPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPreviousPage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(116, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 22)
        Me.Label7.TabIndex = 11
        Me.Label7.Tag = "1111"
        Me.Label7.Text = "Sub Search"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(116, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 22)
        Me.Label6.TabIndex = 10
        Me.Label6.Tag = "1111"
        Me.Label6.Text = "Main Search"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.SPB)
        Me.Panel2.Controls.Add(Me.lblProgress)
        Me.Panel2.Location = New System.Drawing.Point(194, 114)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(552, 34)
        Me.Panel2.TabIndex = 7
        Me.Panel2.Tag = "1111"
        Me.Panel2.Visible = False
        '
        'SPB
        '
        Me.SPB.Location = New System.Drawing.Point(296, 5)
        Me.SPB.Name = "SPB"
        Me.SPB.Size = New System.Drawing.Size(244, 22)
        Me.SPB.TabIndex = 1
        '
        'lblProgress
        '
        Me.lblProgress.Location = New System.Drawing.Point(6, 6)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(280, 22)
        Me.lblProgress.TabIndex = 0
        Me.lblProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProgress.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.cmbCategory)
        Me.Panel5.Controls.Add(Me.cmbSubSearch)
        Me.Panel5.Controls.Add(Me.cmbPreviousSearches)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.btnSearch)
        Me.Panel5.Controls.Add(Me.btnRefresh)
        Me.Panel5.Location = New System.Drawing.Point(30, 6)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(672, 104)
        Me.Panel5.TabIndex = 82
        Me.Panel5.Tag = "1111"
        '
        'cmbCategory
        '
        Me.cmbCategory.FormattingEnabled = True
        Me.cmbCategory.Location = New System.Drawing.Point(242, 75)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(292, 21)
        Me.cmbCategory.TabIndex = 14
        Me.cmbCategory.Tag = "1111"
        '
        'cmbSubSearch
        '
        Me.cmbSubSearch.FormattingEnabled = True
        Me.cmbSubSearch.Location = New System.Drawing.Point(242, 48)
        Me.cmbSubSearch.Name = "cmbSubSearch"
        Me.cmbSubSearch.Size = New System.Drawing.Size(292, 21)
        Me.cmbSubSearch.TabIndex = 13
        Me.cmbSubSearch.Tag = "1111"
        Me.cmbSubSearch.Visible = False
        '
        'cmbPreviousSearches
        '
        Me.cmbPreviousSearches.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPreviousSearches.FormattingEnabled = True
        Me.cmbPreviousSearches.Location = New System.Drawing.Point(242, 11)
        Me.cmbPreviousSearches.Name = "cmbPreviousSearches"
        Me.cmbPreviousSearches.Size = New System.Drawing.Size(292, 28)
        Me.cmbPreviousSearches.TabIndex = 0
        Me.cmbPreviousSearches.Tag = "1111"
        '
        'btnSearch
        '
        Me.btnSearch.BackColor2 = System.Drawing.Color.FromArgb(129, 169, 226)
        Me.btnSearch.BorderHover = True
        Me.btnSearch.BorderHoverColor = System.Drawing.Color.Red
        Me.btnSearch.BorderNormal = True
        Me.btnSearch.ForeColor = System.Drawing.Color.Blue
        Me.btnSearch.HoverForeColor = System.Drawing.Color.Empty
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(556, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(84, 34)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.TabStop = True
        Me.btnSearch.Tag = "1111"
        Me.btnSearch.Text = "Search"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.ToolTipActive = True
        Me.btnSearch.ToolTipText = "Return to Home Page"
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor2 = System.Drawing.Color.FromArgb(129, 169, 226)
        Me.btnRefresh.ForeColor = System.Drawing.Color.Blue
        Me.btnRefresh.HoverForeColor = System.Drawing.Color.Empty
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(556, 53)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(84, 34)
        Me.btnRefresh.TabIndex = 0
        Me.btnRefresh.Tag = "1111"
        Me.btnRefresh.Text = "Refresh  "
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefresh.Visible = False
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.radIcons)
        Me.Panel7.Controls.Add(Me.radGrid)
        Me.Panel7.Controls.Add(Me.FlowPanel)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.XPTable)
        Me.Panel7.Location = New System.Drawing.Point(194, 150)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(818, 574)
        Me.Panel7.TabIndex = 83
        Me.Panel7.Tag = "1111"
        '
        'radIcons
        '
        Me.radIcons.BackColor = System.Drawing.Color.FromArgb(236, 233, 216)
        Me.radIcons.BackColorContainer = System.Drawing.Color.Empty
        Me.radIcons.BoxedSettings = CType(resources.GetObject("radIcons.BoxedSettings"), Ctl3d.BoxedBinary)
        Me.radIcons.Checked = True
        Me.radIcons.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.radIcons.Location = New System.Drawing.Point(592, 6)
        Me.radIcons.Name = "radIcons"
        Me.radIcons.Size = New System.Drawing.Size(53, 23)
        Me.radIcons.TabIndex = 87
        Me.radIcons.TabStop = True
        Me.radIcons.Tag = "1111"
        Me.radIcons.Text = "Icons"
        Me.radIcons.UseVisualStyleBackColor = False
        '
        'radGrid
        '
        Me.radGrid.BackColor = System.Drawing.Color.FromArgb(236, 233, 216)
        Me.radGrid.BackColorContainer = System.Drawing.Color.Empty
        Me.radGrid.BoxedSettings = CType(resources.GetObject("radGrid.BoxedSettings"), Ctl3d.BoxedBinary)
        Me.radGrid.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.radGrid.Location = New System.Drawing.Point(651, 6)
        Me.radGrid.Name = "radGrid"
        Me.radGrid.Size = New System.Drawing.Size(53, 23)
        Me.radGrid.TabIndex = 86
        Me.radGrid.Tag = "1111"
        Me.radGrid.Text = "Grid"
        Me.radGrid.UseVisualStyleBackColor = False
        '
        'FlowPanel
        '
        Me.FlowPanel.AutoScroll = True
        Me.FlowPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowPanel.Location = New System.Drawing.Point(3, 44)
        Me.FlowPanel.Name = "FlowPanel"
        Me.FlowPanel.Size = New System.Drawing.Size(814, 516)
        Me.FlowPanel.TabIndex = 85
        Me.FlowPanel.Tag = "1111"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label1.Location = New System.Drawing.Point(6, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(806, 39)
        Me.Label1.TabIndex = 84
        Me.Label1.Tag = "1111"
        Me.Label1.Text = "Search Results"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'XPTable
        '
        Me.XPTable.AlternatingRowColor = System.Drawing.Color.LightCyan
        Me.XPTable.BackColor = System.Drawing.Color.Azure
        Me.XPTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = DataSourceColumnBinder1
        Me.XPTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPTable.FullRowSelect = True
        Me.XPTable.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPTable.Location = New System.Drawing.Point(6, 44)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(806, 516)
        Me.XPTable.TabIndex = 83
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Tag = "1111"
        Me.XPTable.Text = "Table1"
        Me.XPTable.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(888, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(116, 22)
        Me.Label11.TabIndex = 86
        Me.Label11.Tag = "1111"
        Me.Label11.Text = "Num Entries"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Visible = False
        '
        'lblPage
        '
        Me.lblPage.BackColor = System.Drawing.Color.Transparent
        Me.lblPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage.Location = New System.Drawing.Point(763, 22)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Size = New System.Drawing.Size(77, 22)
        Me.lblPage.TabIndex = 85
        Me.lblPage.Tag = "1111"
        Me.lblPage.Text = "1 / 1"
        Me.lblPage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkShowEnded
        '
        Me.chkShowEnded.BackColor = System.Drawing.Color.Transparent
        Me.chkShowEnded.Location = New System.Drawing.Point(764, 109)
        Me.chkShowEnded.Name = "chkShowEnded"
        Me.chkShowEnded.Size = New System.Drawing.Size(140, 16)
        Me.chkShowEnded.TabIndex = 84
        Me.chkShowEnded.Tag = "1111"
        Me.chkShowEnded.Text = "Show Ended"
        Me.chkShowEnded.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.chkSearchDescriptions)
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Controls.Add(Me.chkWrongCategory)
        Me.Panel8.Controls.Add(Me.btnShowItems)
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Controls.Add(Me.txtToPrice)
        Me.Panel8.Controls.Add(Me.txtFromPrice)
        Me.Panel8.Controls.Add(Me.chkItemsPriced)
        Me.Panel8.Controls.Add(Me.cboListingsTime)
        Me.Panel8.Controls.Add(Me.cboListings1)
        Me.Panel8.Controls.Add(Me.chkListings)
        Me.Panel8.Controls.Add(Me.cboCondition)
        Me.Panel8.Controls.Add(Me.chkItemCondition)
        Me.Panel8.Controls.Add(Me.chkListedAsLots)
        Me.Panel8.Controls.Add(Me.chkCompleted)
        Me.Panel8.Controls.Add(Me.chkGetItFast)
        Me.Panel8.Controls.Add(Me.chkBuyItNow)
        Me.Panel8.Controls.Add(Me.chkPayPal)
        Me.Panel8.Controls.Add(Me.txtPostcode)
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.ComboBox1)
        Me.Panel8.Controls.Add(Me.CheckBox1)
        Me.Panel8.Controls.Add(Me.cboLocation)
        Me.Panel8.Controls.Add(Me.chkLocation)
        Me.Panel8.Location = New System.Drawing.Point(6, 150)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(184, 572)
        Me.Panel8.TabIndex = 89
        Me.Panel8.Tag = "1111"
        '
        'chkSearchDescriptions
        '
        Me.chkSearchDescriptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearchDescriptions.Location = New System.Drawing.Point(20, 44)
        Me.chkSearchDescriptions.Name = "chkSearchDescriptions"
        Me.chkSearchDescriptions.Size = New System.Drawing.Size(150, 16)
        Me.chkSearchDescriptions.TabIndex = 24
        Me.chkSearchDescriptions.Tag = "1111"
        Me.chkSearchDescriptions.Text = "Search Descriptions"
        Me.chkSearchDescriptions.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(178, 14)
        Me.Label5.TabIndex = 23
        Me.Label5.Tag = "1111"
        Me.Label5.Text = "Search Options"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 14)
        Me.Label4.TabIndex = 22
        Me.Label4.Tag = "1111"
        Me.Label4.Text = "Location"
        Me.Label4.Visible = False
        '
        'chkWrongCategory
        '
        Me.chkWrongCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWrongCategory.Location = New System.Drawing.Point(22, 452)
        Me.chkWrongCategory.Name = "chkWrongCategory"
        Me.chkWrongCategory.Size = New System.Drawing.Size(150, 20)
        Me.chkWrongCategory.TabIndex = 21
        Me.chkWrongCategory.Tag = "1111"
        Me.chkWrongCategory.Text = "Items In Wrong Category"
        Me.chkWrongCategory.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkWrongCategory.Visible = False
        '
        'btnShowItems
        '
        Me.btnShowItems.Location = New System.Drawing.Point(62, 482)
        Me.btnShowItems.Name = "btnShowItems"
        Me.btnShowItems.Size = New System.Drawing.Size(76, 22)
        Me.btnShowItems.TabIndex = 20
        Me.btnShowItems.Tag = "1111"
        Me.btnShowItems.Text = "Show Items"
        Me.btnShowItems.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(88, 432)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 14)
        Me.Label3.TabIndex = 19
        Me.Label3.Tag = "1111"
        Me.Label3.Text = "to"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtToPrice
        '
        Me.txtToPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtToPrice.Location = New System.Drawing.Point(114, 428)
        Me.txtToPrice.Name = "txtToPrice"
        Me.txtToPrice.Size = New System.Drawing.Size(46, 18)
        Me.txtToPrice.TabIndex = 18
        Me.txtToPrice.Tag = "1111"
        Me.txtToPrice.Text = "0.00"
        '
        'txtFromPrice
        '
        Me.txtFromPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFromPrice.Location = New System.Drawing.Point(38, 428)
        Me.txtFromPrice.Name = "txtFromPrice"
        Me.txtFromPrice.Size = New System.Drawing.Size(46, 18)
        Me.txtFromPrice.TabIndex = 17
        Me.txtFromPrice.Tag = "1111"
        Me.txtFromPrice.Text = "0.00"
        '
        'chkItemsPriced
        '
        Me.chkItemsPriced.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkItemsPriced.Location = New System.Drawing.Point(22, 400)
        Me.chkItemsPriced.Name = "chkItemsPriced"
        Me.chkItemsPriced.Size = New System.Drawing.Size(150, 18)
        Me.chkItemsPriced.TabIndex = 16
        Me.chkItemsPriced.Tag = "1111"
        Me.chkItemsPriced.Text = "Items Priced"
        Me.chkItemsPriced.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'cboListingsTime
        '
        Me.cboListingsTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboListingsTime.Location = New System.Drawing.Point(44, 374)
        Me.cboListingsTime.Name = "cboListingsTime"
        Me.cboListingsTime.Size = New System.Drawing.Size(78, 20)
        Me.cboListingsTime.TabIndex = 15
        Me.cboListingsTime.Tag = "1111"
        Me.cboListingsTime.Text = "ComboBox1"
        Me.cboListingsTime.Visible = False
        '
        'cboListings1
        '
        Me.cboListings1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboListings1.Location = New System.Drawing.Point(44, 346)
        Me.cboListings1.Name = "cboListings1"
        Me.cboListings1.Size = New System.Drawing.Size(128, 20)
        Me.cboListings1.TabIndex = 14
        Me.cboListings1.Tag = "1111"
        Me.cboListings1.Text = "ComboBox1"
        Me.cboListings1.Visible = False
        '
        'chkListings
        '
        Me.chkListings.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkListings.Location = New System.Drawing.Point(22, 324)
        Me.chkListings.Name = "chkListings"
        Me.chkListings.Size = New System.Drawing.Size(150, 16)
        Me.chkListings.TabIndex = 13
        Me.chkListings.Tag = "1111"
        Me.chkListings.Text = "Listings"
        Me.chkListings.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkListings.Visible = False
        '
        'cboCondition
        '
        Me.cboCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCondition.Location = New System.Drawing.Point(42, 298)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(128, 20)
        Me.cboCondition.TabIndex = 12
        Me.cboCondition.Tag = "1111"
        Me.cboCondition.Text = "ComboBox1"
        Me.cboCondition.Visible = False
        '
        'chkItemCondition
        '
        Me.chkItemCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkItemCondition.Location = New System.Drawing.Point(20, 276)
        Me.chkItemCondition.Name = "chkItemCondition"
        Me.chkItemCondition.Size = New System.Drawing.Size(150, 16)
        Me.chkItemCondition.TabIndex = 11
        Me.chkItemCondition.Tag = "1111"
        Me.chkItemCondition.Text = "Item Condition"
        Me.chkItemCondition.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkItemCondition.Visible = False
        '
        'chkListedAsLots
        '
        Me.chkListedAsLots.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkListedAsLots.Location = New System.Drawing.Point(20, 252)
        Me.chkListedAsLots.Name = "chkListedAsLots"
        Me.chkListedAsLots.Size = New System.Drawing.Size(150, 18)
        Me.chkListedAsLots.TabIndex = 10
        Me.chkListedAsLots.Tag = "1111"
        Me.chkListedAsLots.Text = "Items Listed as Lots"
        Me.chkListedAsLots.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'chkCompleted
        '
        Me.chkCompleted.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompleted.Location = New System.Drawing.Point(20, 228)
        Me.chkCompleted.Name = "chkCompleted"
        Me.chkCompleted.Size = New System.Drawing.Size(150, 18)
        Me.chkCompleted.TabIndex = 9
        Me.chkCompleted.Tag = "1111"
        Me.chkCompleted.Text = "Completed Listings"
        Me.chkCompleted.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkCompleted.Visible = False
        '
        'chkGetItFast
        '
        Me.chkGetItFast.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGetItFast.Location = New System.Drawing.Point(20, 204)
        Me.chkGetItFast.Name = "chkGetItFast"
        Me.chkGetItFast.Size = New System.Drawing.Size(150, 18)
        Me.chkGetItFast.TabIndex = 8
        Me.chkGetItFast.Tag = "1111"
        Me.chkGetItFast.Text = "Get It Fast Items"
        Me.chkGetItFast.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'chkBuyItNow
        '
        Me.chkBuyItNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBuyItNow.Location = New System.Drawing.Point(20, 182)
        Me.chkBuyItNow.Name = "chkBuyItNow"
        Me.chkBuyItNow.Size = New System.Drawing.Size(150, 16)
        Me.chkBuyItNow.TabIndex = 7
        Me.chkBuyItNow.Tag = "1111"
        Me.chkBuyItNow.Text = "Buy It Now Items"
        Me.chkBuyItNow.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'chkPayPal
        '
        Me.chkPayPal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPayPal.Location = New System.Drawing.Point(20, 160)
        Me.chkPayPal.Name = "chkPayPal"
        Me.chkPayPal.Size = New System.Drawing.Size(150, 16)
        Me.chkPayPal.TabIndex = 6
        Me.chkPayPal.Tag = "1111"
        Me.chkPayPal.Text = "Items listed with PayPal"
        Me.chkPayPal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'txtPostcode
        '
        Me.txtPostcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostcode.Location = New System.Drawing.Point(90, 134)
        Me.txtPostcode.Name = "txtPostcode"
        Me.txtPostcode.ReadOnly = True
        Me.txtPostcode.Size = New System.Drawing.Size(80, 18)
        Me.txtPostcode.TabIndex = 5
        Me.txtPostcode.Tag = "1111"
        Me.txtPostcode.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(36, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 14)
        Me.Label2.TabIndex = 4
        Me.Label2.Tag = "1111"
        Me.Label2.Text = "miles of"
        Me.Label2.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.Location = New System.Drawing.Point(102, 112)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(64, 20)
        Me.ComboBox1.TabIndex = 3
        Me.ComboBox1.Tag = "1111"
        Me.ComboBox1.Text = "ComboBox1"
        Me.ComboBox1.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(20, 116)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(74, 17)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Tag = "1111"
        Me.CheckBox1.Text = "Items within"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBox1.Visible = False
        '
        'cboLocation
        '
        Me.cboLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLocation.Location = New System.Drawing.Point(40, 80)
        Me.cboLocation.Name = "cboLocation"
        Me.cboLocation.Size = New System.Drawing.Size(128, 20)
        Me.cboLocation.TabIndex = 1
        Me.cboLocation.Tag = "1111"
        Me.cboLocation.Text = "ComboBox1"
        Me.cboLocation.Visible = False
        '
        'chkLocation
        '
        Me.chkLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLocation.Location = New System.Drawing.Point(20, 82)
        Me.chkLocation.Name = "chkLocation"
        Me.chkLocation.Size = New System.Drawing.Size(16, 14)
        Me.chkLocation.TabIndex = 0
        Me.chkLocation.Tag = "1111"
        Me.chkLocation.Visible = False
        '
        'btnAddToWatchList
        '
        Me.btnAddToWatchList.Location = New System.Drawing.Point(808, 124)
        Me.btnAddToWatchList.Name = "btnAddToWatchList"
        Me.btnAddToWatchList.Size = New System.Drawing.Size(113, 20)
        Me.btnAddToWatchList.TabIndex = 90
        Me.btnAddToWatchList.Tag = "1111"
        Me.btnAddToWatchList.Text = "Add to Watch List"
        Me.btnAddToWatchList.UseVisualStyleBackColor = True
        Me.btnAddToWatchList.Visible = False
        '
        'lblTotalNumEntriesLabel
        '
        Me.lblTotalNumEntriesLabel.AutoSize = True
        Me.lblTotalNumEntriesLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNumEntriesLabel.Location = New System.Drawing.Point(742, 63)
        Me.lblTotalNumEntriesLabel.Name = "lblTotalNumEntriesLabel"
        Me.lblTotalNumEntriesLabel.Size = New System.Drawing.Size(61, 17)
        Me.lblTotalNumEntriesLabel.TabIndex = 91
        Me.lblTotalNumEntriesLabel.Tag = "1111"
        Me.lblTotalNumEntriesLabel.Text = "Matches"
        Me.lblTotalNumEntriesLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNumMatches
        '
        Me.lblNumMatches.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumMatches.Location = New System.Drawing.Point(809, 63)
        Me.lblNumMatches.Name = "lblNumMatches"
        Me.lblNumMatches.Size = New System.Drawing.Size(73, 17)
        Me.lblNumMatches.TabIndex = 92
        Me.lblNumMatches.Tag = "1111"
        Me.lblNumMatches.Text = "0"
        '
        'Panel10
        '
        Me.Panel10.BackgroundImage = CType(resources.GetObject("Panel10.BackgroundImage"), System.Drawing.Image)
        Me.Panel10.Location = New System.Drawing.Point(927, 109)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(85, 35)
        Me.Panel10.TabIndex = 73
        Me.Panel10.Tag = "1111"
        '
        'btnNextPage
        '
        Me.btnNextPage.BackColor = System.Drawing.Color.PowderBlue
        Me.btnNextPage.Image = CType(resources.GetObject("btnNextPage.Image"), System.Drawing.Image)
        Me.btnNextPage.Location = New System.Drawing.Point(846, 18)
        Me.btnNextPage.Name = "btnNextPage"
        Me.btnNextPage.Size = New System.Drawing.Size(34, 32)
        Me.btnNextPage.TabIndex = 88
        Me.btnNextPage.TabStop = False
        Me.btnNextPage.Tag = "1111"
        '
        'btnPreviousPage
        '
        Me.btnPreviousPage.BackColor = System.Drawing.Color.PowderBlue
        Me.btnPreviousPage.Image = CType(resources.GetObject("btnPreviousPage.Image"), System.Drawing.Image)
        Me.btnPreviousPage.Location = New System.Drawing.Point(723, 18)
        Me.btnPreviousPage.Name = "btnPreviousPage"
        Me.btnPreviousPage.Size = New System.Drawing.Size(34, 32)
        Me.btnPreviousPage.TabIndex = 87
        Me.btnPreviousPage.TabStop = False
        Me.btnPreviousPage.Tag = "1111"
        '
        'lblNumToReturn
        '
        Me.lblNumToReturn.AutoSize = True
        Me.lblNumToReturn.Location = New System.Drawing.Point(911, 6)
        Me.lblNumToReturn.Name = "lblNumToReturn"
        Me.lblNumToReturn.Size = New System.Drawing.Size(59, 13)
        Me.lblNumToReturn.TabIndex = 93
        Me.lblNumToReturn.Text = "No. Entries"
        '
        'cmbNumEntries
        '
        Me.cmbNumEntries.FormattingEnabled = True
        Me.cmbNumEntries.Location = New System.Drawing.Point(914, 22)
        Me.cmbNumEntries.Name = "cmbNumEntries"
        Me.cmbNumEntries.Size = New System.Drawing.Size(64, 21)
        Me.cmbNumEntries.TabIndex = 94
        Me.cmbNumEntries.Tag = "1111"
        '
        'frmSearch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.cmbNumEntries)
        Me.Controls.Add(Me.lblNumToReturn)
        Me.Controls.Add(Me.lblNumMatches)
        Me.Controls.Add(Me.lblTotalNumEntriesLabel)
        Me.Controls.Add(Me.btnAddToWatchList)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.btnNextPage)
        Me.Controls.Add(Me.btnPreviousPage)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblPage)
        Me.Controls.Add(Me.chkShowEnded)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search eBay with DalriRa"
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.btnNextPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPreviousPage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As Lybra.Forms.Controls.HoverGradientButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents btnSearch As Lybra.Forms.Controls.HoverGradientButton
    Friend WithEvents btnNextPage As System.Windows.Forms.PictureBox
    Friend WithEvents btnPreviousPage As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblPage As System.Windows.Forms.Label
    Friend WithEvents chkShowEnded As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents chkLocation As System.Windows.Forms.CheckBox
    Friend WithEvents cboLocation As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPostcode As System.Windows.Forms.TextBox
    Friend WithEvents chkPayPal As System.Windows.Forms.CheckBox
    Friend WithEvents chkBuyItNow As System.Windows.Forms.CheckBox
    Friend WithEvents chkGetItFast As System.Windows.Forms.CheckBox
    Friend WithEvents chkCompleted As System.Windows.Forms.CheckBox
    Friend WithEvents chkListedAsLots As System.Windows.Forms.CheckBox
    Friend WithEvents chkItemCondition As System.Windows.Forms.CheckBox
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents cboListings1 As System.Windows.Forms.ComboBox
    Friend WithEvents chkListings As System.Windows.Forms.CheckBox
    Friend WithEvents cboListingsTime As System.Windows.Forms.ComboBox
    Friend WithEvents chkItemsPriced As System.Windows.Forms.CheckBox
    Friend WithEvents txtFromPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtToPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnShowItems As System.Windows.Forms.Button
    Friend WithEvents chkWrongCategory As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents chkSearchDescriptions As System.Windows.Forms.CheckBox
    Friend WithEvents cmbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSubSearch As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPreviousSearches As System.Windows.Forms.ComboBox
    Friend WithEvents lblTotalNumEntriesLabel As System.Windows.Forms.Label
    Friend WithEvents lblNumMatches As System.Windows.Forms.Label
    Friend WithEvents FlowPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents radIcons As Ctl3d.Ctl3dRadioButton
    Friend WithEvents radGrid As Ctl3d.Ctl3dRadioButton
    Friend WithEvents lblNumToReturn As System.Windows.Forms.Label
    Friend WithEvents cmbNumEntries As System.Windows.Forms.ComboBox
    Friend WithEvents SPB As System.Windows.Forms.ProgressBar
    Friend WithEvents btnAddToWatchList As System.Windows.Forms.Button
End Class
