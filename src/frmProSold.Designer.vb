<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProSold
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProSold))
        Dim ColumnModel1_c_1 As New XPTable.Models.DataSourceColumnBinder
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmsXPTable = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbPrintLabels = New System.Windows.Forms.ToolStripButton
        Me.tsbPrintInvoices = New System.Windows.Forms.ToolStripButton
        Me.tsbEmailSelected = New System.Windows.Forms.ToolStripButton
        Me.ToolStripContainer2 = New System.Windows.Forms.ToolStripContainer
        Me.LabelSelect1 = New DalriRa.LabelSelect
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.CtlProStatusSelling1 = New DalriRa.ctlProStatusSelling
        Me.HeaderStrip1 = New System.Windows.Forms.Samples.HeaderStrip
        Me.tsl1 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton()
        Me.tscboPeriod = New System.Windows.Forms.ToolStripComboBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.cmsXPTable.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStripContainer2.ContentPanel.SuspendLayout()
        Me.ToolStripContainer2.SuspendLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(630, 340)
        Me.SplitContainer1.SplitterDistance = 181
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.LabelSelect1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.XPTable)
        Me.SplitContainer2.Size = New System.Drawing.Size(630, 181)
        Me.SplitContainer2.SplitterDistance = 25
        Me.SplitContainer2.SplitterWidth = 1
        Me.SplitContainer2.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.CtlProStatusSelling1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(630, 155)
        Me.Panel1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(489, 88)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'cmsXPTable
        '
        Me.cmsXPTable.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPrint})
        Me.cmsXPTable.Name = "cmsXPTable"
        Me.cmsXPTable.Size = New System.Drawing.Size(108, 26)
        Me.cmsXPTable.Text = "Print"
        '
        'tsmiPrint
        '
        Me.tsmiPrint.Name = "tsmiPrint"
        Me.tsmiPrint.Size = New System.Drawing.Size(107, 22)
        Me.tsmiPrint.Text = "Print"
        '
        'tmrUpdate
        '
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(630, 340)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(630, 365)
        Me.ToolStripContainer1.TabIndex = 103
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.BackColor = System.Drawing.Color.RoyalBlue
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowMerge = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbPrintLabels, Me.tsbPrintInvoices, Me.tsbEmailSelected})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(224, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tsbPrintLabels
        '
        Me.tsbPrintLabels.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbPrintLabels.Image = CType(resources.GetObject("tsbPrintLabels.Image"), System.Drawing.Image)
        Me.tsbPrintLabels.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintLabels.Name = "tsbPrintLabels"
        Me.tsbPrintLabels.Size = New System.Drawing.Size(66, 22)
        Me.tsbPrintLabels.Text = "Print Labels"
        Me.tsbPrintLabels.ToolTipText = "Check items to have labels printed"
        '
        'tsbPrintInvoices
        '
        Me.tsbPrintInvoices.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbPrintInvoices.Image = CType(resources.GetObject("tsbPrintInvoices.Image"), System.Drawing.Image)
        Me.tsbPrintInvoices.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintInvoices.Name = "tsbPrintInvoices"
        Me.tsbPrintInvoices.Size = New System.Drawing.Size(76, 22)
        Me.tsbPrintInvoices.Text = "Print Invoices"
        '
        'tsbEmailSelected
        '
        Me.tsbEmailSelected.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbEmailSelected.Image = CType(resources.GetObject("tsbEmailSelected.Image"), System.Drawing.Image)
        Me.tsbEmailSelected.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEmailSelected.Name = "tsbEmailSelected"
        Me.tsbEmailSelected.Size = New System.Drawing.Size(79, 22)
        Me.tsbEmailSelected.Text = "Email Selected"
        Me.tsbEmailSelected.ToolTipText = "Send emails to checked item buyers"
        '
        'ToolStripContainer2
        '
        '
        'ToolStripContainer2.ContentPanel
        '
        Me.ToolStripContainer2.ContentPanel.AutoScroll = True
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.ToolStripContainer1)
        Me.ToolStripContainer2.ContentPanel.Size = New System.Drawing.Size(630, 365)
        Me.ToolStripContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer2.Name = "ToolStripContainer2"
        Me.ToolStripContainer2.Size = New System.Drawing.Size(630, 390)
        Me.ToolStripContainer2.TabIndex = 104
        Me.ToolStripContainer2.Text = "ToolStripContainer2"
        '
        'LabelSelect1
        '
        Me.LabelSelect1.BackColor = System.Drawing.Color.Transparent
        Me.LabelSelect1.Location = New System.Drawing.Point(192, 10)
        Me.LabelSelect1.Name = "LabelSelect1"
        Me.LabelSelect1.Size = New System.Drawing.Size(224, 312)
        Me.LabelSelect1.TabIndex = 102
        Me.LabelSelect1.Visible = False
        Me.LabelSelect1.xlabels = CType(0, Object)
        Me.LabelSelect1.ylabels = CType(0, Object)
        '
        'XPTable
        '
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.Cursor = System.Windows.Forms.Cursors.Default
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = ColumnModel1_c_1
        Me.XPTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XPTable.FullRowSelect = True
        Me.XPTable.Location = New System.Drawing.Point(0, 0)
        Me.XPTable.MultiSelect = True
        Me.XPTable.Name = "XPTable"
        Me.XPTable.NoItemsText = "There are no Sold Items"
        Me.XPTable.Size = New System.Drawing.Size(630, 155)
        Me.XPTable.TabIndex = 0
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'CtlProStatusSelling1
        '
        Me.CtlProStatusSelling1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlProStatusSelling1.Location = New System.Drawing.Point(0, 0)
        Me.CtlProStatusSelling1.Name = "CtlProStatusSelling1"
        Me.CtlProStatusSelling1.Size = New System.Drawing.Size(630, 155)
        Me.CtlProStatusSelling1.TabIndex = 1
        '
        'HeaderStrip1
        '
        Me.HeaderStrip1.AutoSize = False
        Me.HeaderStrip1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip1.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl1, Me.tscboPeriod, Me.tsbRefresh})
        Me.HeaderStrip1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip1.Name = "HeaderStrip1"
        Me.HeaderStrip1.Size = New System.Drawing.Size(630, 25)
        Me.HeaderStrip1.TabIndex = 0
        Me.HeaderStrip1.Text = "HeaderStrip1"
        '
        'tsl1
        '
        Me.tsl1.Name = "tsl1"
        Me.tsl1.Size = New System.Drawing.Size(89, 22)
        Me.tsl1.Text = "Sold Items"
        '
        'tsbRefresh
        '
        Me.tsbRefresh.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbRefresh.Image = My.Resources.Resources.recycle
        Me.tsbRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Size = New System.Drawing.Size(89, 22)
        Me.tsbRefresh.Text = "Refresh"
        '
        'tscboPeriod
        '
        Me.tscboPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscboPeriod.Name = "tscboPeriod"
        Me.tscboPeriod.Size = New System.Drawing.Size(121, 21)
        '
        'frmProSold
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 390)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStripContainer2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProSold"
        Me.Text = "frmCurrentSelling"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.cmsXPTable.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStripContainer2.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer2.ResumeLayout(False)
        Me.ToolStripContainer2.PerformLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip1 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents tsl1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmsXPTable As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelSelect1 As DalriRa.LabelSelect
    Friend WithEvents tsbRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents tscboPeriod As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents CtlProStatusSelling1 As DalriRa.ctlProStatusSelling
    Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbPrintLabels As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripContainer2 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents tsbPrintInvoices As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEmailSelected As System.Windows.Forms.ToolStripButton
End Class
