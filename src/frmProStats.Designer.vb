<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProStats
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProStats))
        Dim DataSourceColumnBinder1 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip1 = New System.Windows.Forms.Samples.HeaderStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton
        Me.tsbShowInfo = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.cboItem = New System.Windows.Forms.ComboBox
        Me.radByItem = New System.Windows.Forms.RadioButton
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.radByCategory = New System.Windows.Forms.RadioButton
        Me.cboSoldPeriod = New System.Windows.Forms.ComboBox
        Me.radSoldItems = New System.Windows.Forms.RadioButton
        Me.radAllSelling = New System.Windows.Forms.RadioButton
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.radBySearch = New System.Windows.Forms.RadioButton
        Me.radAllItems = New System.Windows.Forms.RadioButton
        Me.pnlStatsType = New System.Windows.Forms.Panel
        Me.radTimeOfDay = New System.Windows.Forms.RadioButton
        Me.radDayOfWeek = New System.Windows.Forms.RadioButton
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip2 = New System.Windows.Forms.Samples.HeaderStrip
        Me.tsbGraph = New System.Windows.Forms.ToolStripButton
        Me.tsbData = New System.Windows.Forms.ToolStripButton
        Me.Zed1 = New ZedGraph.ZedGraphControl
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.ColumnModel2 = New XPTable.Models.ColumnModel
        Me.TableModel2 = New XPTable.Models.TableModel
        Me.lblGraphDisplayMode = New System.Windows.Forms.Label
        Me.lblSearchItemTitle = New System.Windows.Forms.Label
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.HeaderStrip1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.pnlStatsType.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.HeaderStrip2.SuspendLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer1.Size = New System.Drawing.Size(630, 390)
        Me.SplitContainer1.SplitterDistance = 187
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.IsSplitterFixed = True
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(630, 187)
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
        Me.HeaderStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.tsbRefresh, Me.tsbShowInfo})
        Me.HeaderStrip1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip1.Name = "HeaderStrip1"
        Me.HeaderStrip1.Size = New System.Drawing.Size(630, 25)
        Me.HeaderStrip1.TabIndex = 0
        Me.HeaderStrip1.Text = "HeaderStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel1.Text = "Stats"
        '
        'tsbRefresh
        '
        Me.tsbRefresh.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbRefresh.Image = Global.DalriRa.My.Resources.Resources.refresh
        Me.tsbRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Size = New System.Drawing.Size(128, 22)
        Me.tsbRefresh.Text = "Refresh Data"
        '
        'tsbShowInfo
        '
        Me.tsbShowInfo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbShowInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbShowInfo.Image = CType(resources.GetObject("tsbShowInfo.Image"), System.Drawing.Image)
        Me.tsbShowInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbShowInfo.Name = "tsbShowInfo"
        Me.tsbShowInfo.Size = New System.Drawing.Size(90, 22)
        Me.tsbShowInfo.Text = "Show Info"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblSearchItemTitle)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cboItem)
        Me.SplitContainer3.Panel1.Controls.Add(Me.radByItem)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cboCategory)
        Me.SplitContainer3.Panel1.Controls.Add(Me.radByCategory)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cboSoldPeriod)
        Me.SplitContainer3.Panel1.Controls.Add(Me.radSoldItems)
        Me.SplitContainer3.Panel1.Controls.Add(Me.radAllSelling)
        Me.SplitContainer3.Panel1.Controls.Add(Me.txtSearch)
        Me.SplitContainer3.Panel1.Controls.Add(Me.radBySearch)
        Me.SplitContainer3.Panel1.Controls.Add(Me.radAllItems)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer3.Panel2.Controls.Add(Me.pnlStatsType)
        Me.SplitContainer3.Size = New System.Drawing.Size(630, 161)
        Me.SplitContainer3.SplitterDistance = 429
        Me.SplitContainer3.TabIndex = 0
        '
        'cboItem
        '
        Me.cboItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItem.FormattingEnabled = True
        Me.cboItem.Location = New System.Drawing.Point(98, 128)
        Me.cboItem.Name = "cboItem"
        Me.cboItem.Size = New System.Drawing.Size(302, 21)
        Me.cboItem.TabIndex = 9
        '
        'radByItem
        '
        Me.radByItem.AutoSize = True
        Me.radByItem.Location = New System.Drawing.Point(11, 129)
        Me.radByItem.Name = "radByItem"
        Me.radByItem.Size = New System.Drawing.Size(56, 17)
        Me.radByItem.TabIndex = 8
        Me.radByItem.Text = "Byitem"
        Me.radByItem.UseVisualStyleBackColor = True
        '
        'cboCategory
        '
        Me.cboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(98, 105)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(126, 21)
        Me.cboCategory.TabIndex = 7
        Me.cboCategory.Visible = False
        '
        'radByCategory
        '
        Me.radByCategory.AutoSize = True
        Me.radByCategory.Location = New System.Drawing.Point(11, 106)
        Me.radByCategory.Name = "radByCategory"
        Me.radByCategory.Size = New System.Drawing.Size(81, 17)
        Me.radByCategory.TabIndex = 6
        Me.radByCategory.Text = "By category"
        Me.radByCategory.UseVisualStyleBackColor = True
        Me.radByCategory.Visible = False
        '
        'cboSoldPeriod
        '
        Me.cboSoldPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSoldPeriod.FormattingEnabled = True
        Me.cboSoldPeriod.Location = New System.Drawing.Point(98, 82)
        Me.cboSoldPeriod.Name = "cboSoldPeriod"
        Me.cboSoldPeriod.Size = New System.Drawing.Size(126, 21)
        Me.cboSoldPeriod.TabIndex = 5
        '
        'radSoldItems
        '
        Me.radSoldItems.AutoSize = True
        Me.radSoldItems.Location = New System.Drawing.Point(11, 83)
        Me.radSoldItems.Name = "radSoldItems"
        Me.radSoldItems.Size = New System.Drawing.Size(74, 17)
        Me.radSoldItems.TabIndex = 4
        Me.radSoldItems.Text = "Sold Items"
        Me.radSoldItems.UseVisualStyleBackColor = True
        '
        'radAllSelling
        '
        Me.radAllSelling.AutoSize = True
        Me.radAllSelling.Checked = True
        Me.radAllSelling.Location = New System.Drawing.Point(11, 59)
        Me.radAllSelling.Name = "radAllSelling"
        Me.radAllSelling.Size = New System.Drawing.Size(125, 17)
        Me.radAllSelling.TabIndex = 3
        Me.radAllSelling.TabStop = True
        Me.radAllSelling.Text = "Currently selling items"
        Me.radAllSelling.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(98, 35)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(126, 20)
        Me.txtSearch.TabIndex = 2
        '
        'radBySearch
        '
        Me.radBySearch.AutoSize = True
        Me.radBySearch.Location = New System.Drawing.Point(11, 36)
        Me.radBySearch.Name = "radBySearch"
        Me.radBySearch.Size = New System.Drawing.Size(72, 17)
        Me.radBySearch.TabIndex = 1
        Me.radBySearch.TabStop = True
        Me.radBySearch.Text = "By search"
        Me.radBySearch.UseVisualStyleBackColor = True
        '
        'radAllItems
        '
        Me.radAllItems.AutoSize = True
        Me.radAllItems.Location = New System.Drawing.Point(11, 13)
        Me.radAllItems.Name = "radAllItems"
        Me.radAllItems.Size = New System.Drawing.Size(64, 17)
        Me.radAllItems.TabIndex = 0
        Me.radAllItems.TabStop = True
        Me.radAllItems.Text = "All Items"
        Me.radAllItems.UseVisualStyleBackColor = True
        '
        'pnlStatsType
        '
        Me.pnlStatsType.Controls.Add(Me.lblGraphDisplayMode)
        Me.pnlStatsType.Controls.Add(Me.radTimeOfDay)
        Me.pnlStatsType.Controls.Add(Me.radDayOfWeek)
        Me.pnlStatsType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlStatsType.Location = New System.Drawing.Point(0, 0)
        Me.pnlStatsType.Name = "pnlStatsType"
        Me.pnlStatsType.Size = New System.Drawing.Size(197, 161)
        Me.pnlStatsType.TabIndex = 0
        '
        'radTimeOfDay
        '
        Me.radTimeOfDay.AutoSize = True
        Me.radTimeOfDay.Location = New System.Drawing.Point(43, 86)
        Me.radTimeOfDay.Name = "radTimeOfDay"
        Me.radTimeOfDay.Size = New System.Drawing.Size(80, 17)
        Me.radTimeOfDay.TabIndex = 1
        Me.radTimeOfDay.Text = "Time of day"
        Me.radTimeOfDay.UseVisualStyleBackColor = True
        '
        'radDayOfWeek
        '
        Me.radDayOfWeek.AutoSize = True
        Me.radDayOfWeek.Checked = True
        Me.radDayOfWeek.Location = New System.Drawing.Point(43, 54)
        Me.radDayOfWeek.Name = "radDayOfWeek"
        Me.radDayOfWeek.Size = New System.Drawing.Size(85, 17)
        Me.radDayOfWeek.TabIndex = 0
        Me.radDayOfWeek.TabStop = True
        Me.radDayOfWeek.Text = "Day of week"
        Me.radDayOfWeek.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.SplitContainer5)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer4.Size = New System.Drawing.Size(630, 199)
        Me.SplitContainer4.SplitterDistance = 601
        Me.SplitContainer4.TabIndex = 0
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.IsSplitterFixed = True
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.HeaderStrip2)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.Zed1)
        Me.SplitContainer5.Panel2.Controls.Add(Me.XPTable)
        Me.SplitContainer5.Size = New System.Drawing.Size(601, 199)
        Me.SplitContainer5.SplitterDistance = 25
        Me.SplitContainer5.SplitterWidth = 1
        Me.SplitContainer5.TabIndex = 0
        '
        'HeaderStrip2
        '
        Me.HeaderStrip2.AutoSize = False
        Me.HeaderStrip2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip2.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbGraph, Me.tsbData})
        Me.HeaderStrip2.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip2.Name = "HeaderStrip2"
        Me.HeaderStrip2.Size = New System.Drawing.Size(601, 25)
        Me.HeaderStrip2.TabIndex = 0
        Me.HeaderStrip2.Text = "HeaderStrip2"
        '
        'tsbGraph
        '
        Me.tsbGraph.Checked = True
        Me.tsbGraph.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsbGraph.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbGraph.Image = CType(resources.GetObject("tsbGraph.Image"), System.Drawing.Image)
        Me.tsbGraph.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGraph.Name = "tsbGraph"
        Me.tsbGraph.Size = New System.Drawing.Size(60, 22)
        Me.tsbGraph.Text = "Graph"
        '
        'tsbData
        '
        Me.tsbData.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbData.Image = CType(resources.GetObject("tsbData.Image"), System.Drawing.Image)
        Me.tsbData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbData.Name = "tsbData"
        Me.tsbData.Size = New System.Drawing.Size(48, 22)
        Me.tsbData.Text = "Data"
        '
        'Zed1
        '
        Me.Zed1.Location = New System.Drawing.Point(30, 37)
        Me.Zed1.Name = "Zed1"
        Me.Zed1.ScrollGrace = 0
        Me.Zed1.ScrollMaxX = 0
        Me.Zed1.ScrollMaxY = 0
        Me.Zed1.ScrollMaxY2 = 0
        Me.Zed1.ScrollMinX = 0
        Me.Zed1.ScrollMinY = 0
        Me.Zed1.ScrollMinY2 = 0
        Me.Zed1.Size = New System.Drawing.Size(150, 150)
        Me.Zed1.TabIndex = 1
        '
        'XPTable
        '
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = DataSourceColumnBinder1
        Me.XPTable.Location = New System.Drawing.Point(89, 3)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.NoItemsText = "There are no items currently for sale"
        Me.XPTable.Size = New System.Drawing.Size(218, 174)
        Me.XPTable.TabIndex = 0
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'lblGraphDisplayMode
        '
        Me.lblGraphDisplayMode.AutoSize = True
        Me.lblGraphDisplayMode.Location = New System.Drawing.Point(40, 17)
        Me.lblGraphDisplayMode.Name = "lblGraphDisplayMode"
        Me.lblGraphDisplayMode.Size = New System.Drawing.Size(100, 13)
        Me.lblGraphDisplayMode.TabIndex = 2
        Me.lblGraphDisplayMode.Text = "Graph Display Type"
        '
        'lblSearchItemTitle
        '
        Me.lblSearchItemTitle.AutoSize = True
        Me.lblSearchItemTitle.Location = New System.Drawing.Point(241, 38)
        Me.lblSearchItemTitle.Name = "lblSearchItemTitle"
        Me.lblSearchItemTitle.Size = New System.Drawing.Size(96, 13)
        Me.lblSearchItemTitle.TabIndex = 10
        Me.lblSearchItemTitle.Text = "Search by item title"
        '
        'frmProStats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 390)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProStats"
        Me.Text = "frmCurrentSelling"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.HeaderStrip1.ResumeLayout(False)
        Me.HeaderStrip1.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.pnlStatsType.ResumeLayout(False)
        Me.pnlStatsType.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.HeaderStrip2.ResumeLayout(False)
        Me.HeaderStrip2.PerformLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip1 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip2 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents tsbGraph As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbData As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColumnModel2 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel2 As XPTable.Models.TableModel
    Friend WithEvents pnlStatsType As System.Windows.Forms.Panel
    Friend WithEvents radTimeOfDay As System.Windows.Forms.RadioButton
    Friend WithEvents radDayOfWeek As System.Windows.Forms.RadioButton
    Friend WithEvents tsbShowInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Zed1 As ZedGraph.ZedGraphControl
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents radBySearch As System.Windows.Forms.RadioButton
    Friend WithEvents radAllItems As System.Windows.Forms.RadioButton
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents radByCategory As System.Windows.Forms.RadioButton
    Friend WithEvents cboSoldPeriod As System.Windows.Forms.ComboBox
    Friend WithEvents radSoldItems As System.Windows.Forms.RadioButton
    Friend WithEvents radAllSelling As System.Windows.Forms.RadioButton
    Friend WithEvents cboItem As System.Windows.Forms.ComboBox
    Friend WithEvents radByItem As System.Windows.Forms.RadioButton
    Friend WithEvents lblSearchItemTitle As System.Windows.Forms.Label
    Friend WithEvents lblGraphDisplayMode As System.Windows.Forms.Label
End Class
