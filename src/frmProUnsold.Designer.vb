<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProUnsold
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip1 = New System.Windows.Forms.Samples.HeaderStrip
        Me.tsl1 = New System.Windows.Forms.ToolStripLabel
        Me.tscboPeriod = New System.Windows.Forms.ToolStripComboBox
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.cmsXPTable = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiRelist = New System.Windows.Forms.ToolStripMenuItem
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CtlProStatusSelling1 = New DalriRa.ctlProStatusSelling
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.HeaderStrip1.SuspendLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsXPTable.SuspendLayout()
        Me.Panel1.SuspendLayout()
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
        Me.SplitContainer1.Size = New System.Drawing.Size(630, 390)
        Me.SplitContainer1.SplitterDistance = 225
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.XPTable)
        Me.SplitContainer2.Size = New System.Drawing.Size(630, 225)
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
        'tscboPeriod
        '
        Me.tscboPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscboPeriod.Name = "tscboPeriod"
        Me.tscboPeriod.Size = New System.Drawing.Size(121, 25)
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
        'XPTable
        '
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.ContextMenuStrip = Me.cmsXPTable
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = DataSourceColumnBinder1
        Me.XPTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XPTable.FullRowSelect = True
        Me.XPTable.Location = New System.Drawing.Point(0, 0)
        Me.XPTable.MultiSelect = True
        Me.XPTable.Name = "XPTable"
        Me.XPTable.NoItemsText = "There are no Unsold Items"
        Me.XPTable.Size = New System.Drawing.Size(630, 199)
        Me.XPTable.TabIndex = 0
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'cmsXPTable
        '
        Me.cmsXPTable.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRelist})
        Me.cmsXPTable.Name = "cmsXPTable"
        Me.cmsXPTable.Size = New System.Drawing.Size(112, 26)
        Me.cmsXPTable.Text = "Print"
        '
        'tsmiRelist
        '
        Me.tsmiRelist.Name = "tsmiRelist"
        Me.tsmiRelist.Size = New System.Drawing.Size(111, 22)
        Me.tsmiRelist.Text = "Relist"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.CtlProStatusSelling1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(630, 161)
        Me.Panel1.TabIndex = 0
        '
        'CtlProStatusSelling1
        '
        Me.CtlProStatusSelling1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlProStatusSelling1.Location = New System.Drawing.Point(0, 0)
        Me.CtlProStatusSelling1.Name = "CtlProStatusSelling1"
        Me.CtlProStatusSelling1.Size = New System.Drawing.Size(630, 161)
        Me.CtlProStatusSelling1.TabIndex = 0
        '
        'frmProUnsold
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 390)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProUnsold"
        Me.Text = "frmCurrentSelling"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.HeaderStrip1.ResumeLayout(False)
        Me.HeaderStrip1.PerformLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsXPTable.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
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
    Friend WithEvents cmsXPTable As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiRelist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tscboPeriod As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsbRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents CtlProStatusSelling1 As ctlProStatusSelling
    Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
End Class
