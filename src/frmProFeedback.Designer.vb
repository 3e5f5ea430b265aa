<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProFeedback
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
        Me.components = New System.ComponentModel.Container
        Dim DataSourceColumnBinder1 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder
        Dim DataSourceColumnBinder2 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProFeedback))
        Me.XPPurchased = New XPTable.Models.Table
        Me.ColumnModel2 = New XPTable.Models.ColumnModel
        Me.TableModel2 = New XPTable.Models.TableModel
        Me.XPSold = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.pnlSold = New System.Windows.Forms.Panel
        Me.pnlPurchased = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkRandom = New System.Windows.Forms.CheckBox
        Me.rbNegative = New System.Windows.Forms.RadioButton
        Me.rbNeutral = New System.Windows.Forms.RadioButton
        Me.rbPositive = New System.Windows.Forms.RadioButton
        Me.btnLeaveFeedback = New System.Windows.Forms.Button
        Me.cmbComment = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlSelectSave = New System.Windows.Forms.Panel
        Me.btnSelectNone = New System.Windows.Forms.Button
        Me.btnSelectAll = New System.Windows.Forms.Button
        Me.btnSelectAllWithFeedback = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabPurchasing = New System.Windows.Forms.TabPage
        Me.tabSelling = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        CType(Me.XPPurchased, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XPSold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSold.SuspendLayout()
        Me.pnlPurchased.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlSelectSave.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabPurchasing.SuspendLayout()
        Me.tabSelling.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'XPPurchased
        '
        Me.XPPurchased.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPPurchased.ColumnModel = Me.ColumnModel2
        Me.XPPurchased.DataMember = Nothing
        Me.XPPurchased.DataSourceColumnBinder = DataSourceColumnBinder1
        Me.XPPurchased.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XPPurchased.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPPurchased.FullRowSelect = True
        Me.XPPurchased.GridLines = CType(2, XPTable.Models.GridLines)
        Me.XPPurchased.GridLineStyle = CType(2, XPTable.Models.GridLineStyle)
        Me.XPPurchased.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPPurchased.Location = New System.Drawing.Point(0, 0)
        Me.XPPurchased.Name = "XPPurchased"
        Me.XPPurchased.Size = New System.Drawing.Size(656, 273)
        Me.XPPurchased.TabIndex = 0
        Me.XPPurchased.TableModel = Me.TableModel2
        Me.XPPurchased.Text = "Table1"
        '
        'XPSold
        '
        Me.XPSold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPSold.ColumnModel = Me.ColumnModel1
        Me.XPSold.DataMember = Nothing
        Me.XPSold.DataSourceColumnBinder = DataSourceColumnBinder2
        Me.XPSold.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XPSold.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPSold.FullRowSelect = True
        Me.XPSold.GridLines = CType(2, XPTable.Models.GridLines)
        Me.XPSold.GridLineStyle = CType(2, XPTable.Models.GridLineStyle)
        Me.XPSold.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPSold.Location = New System.Drawing.Point(0, 0)
        Me.XPSold.Name = "XPSold"
        Me.XPSold.Size = New System.Drawing.Size(975, 273)
        Me.XPSold.TabIndex = 0
        Me.XPSold.TableModel = Me.TableModel1
        Me.XPSold.Text = "Table1"
        '
        'pnlSold
        '
        Me.pnlSold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSold.Controls.Add(Me.XPSold)
        Me.pnlSold.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSold.Location = New System.Drawing.Point(3, 3)
        Me.pnlSold.Name = "pnlSold"
        Me.pnlSold.Size = New System.Drawing.Size(977, 275)
        Me.pnlSold.TabIndex = 5
        '
        'pnlPurchased
        '
        Me.pnlPurchased.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPurchased.Controls.Add(Me.XPPurchased)
        Me.pnlPurchased.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPurchased.Location = New System.Drawing.Point(3, 3)
        Me.pnlPurchased.Name = "pnlPurchased"
        Me.pnlPurchased.Size = New System.Drawing.Size(658, 275)
        Me.pnlPurchased.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chkRandom)
        Me.Panel1.Controls.Add(Me.rbNegative)
        Me.Panel1.Controls.Add(Me.rbNeutral)
        Me.Panel1.Controls.Add(Me.rbPositive)
        Me.Panel1.Controls.Add(Me.btnLeaveFeedback)
        Me.Panel1.Controls.Add(Me.cmbComment)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(454, 191)
        Me.Panel1.TabIndex = 9
        '
        'chkRandom
        '
        Me.chkRandom.Location = New System.Drawing.Point(14, 94)
        Me.chkRandom.Name = "chkRandom"
        Me.chkRandom.Size = New System.Drawing.Size(134, 16)
        Me.chkRandom.TabIndex = 6
        Me.chkRandom.Text = "Random (Positive)"
        '
        'rbNegative
        '
        Me.rbNegative.ForeColor = System.Drawing.Color.Red
        Me.rbNegative.Location = New System.Drawing.Point(354, 18)
        Me.rbNegative.Name = "rbNegative"
        Me.rbNegative.Size = New System.Drawing.Size(90, 18)
        Me.rbNegative.TabIndex = 5
        Me.rbNegative.Text = "Negative"
        '
        'rbNeutral
        '
        Me.rbNeutral.Location = New System.Drawing.Point(252, 18)
        Me.rbNeutral.Name = "rbNeutral"
        Me.rbNeutral.Size = New System.Drawing.Size(90, 18)
        Me.rbNeutral.TabIndex = 4
        Me.rbNeutral.Text = "Neutral"
        '
        'rbPositive
        '
        Me.rbPositive.Checked = True
        Me.rbPositive.Location = New System.Drawing.Point(150, 18)
        Me.rbPositive.Name = "rbPositive"
        Me.rbPositive.Size = New System.Drawing.Size(90, 18)
        Me.rbPositive.TabIndex = 3
        Me.rbPositive.TabStop = True
        Me.rbPositive.Text = "Positive"
        '
        'btnLeaveFeedback
        '
        Me.btnLeaveFeedback.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnLeaveFeedback.Location = New System.Drawing.Point(317, 104)
        Me.btnLeaveFeedback.Name = "btnLeaveFeedback"
        Me.btnLeaveFeedback.Size = New System.Drawing.Size(114, 24)
        Me.btnLeaveFeedback.TabIndex = 2
        Me.btnLeaveFeedback.Text = "Leave Feedback"
        Me.btnLeaveFeedback.UseVisualStyleBackColor = False
        '
        'cmbComment
        '
        Me.cmbComment.Location = New System.Drawing.Point(14, 67)
        Me.cmbComment.Name = "cmbComment"
        Me.cmbComment.Size = New System.Drawing.Size(417, 21)
        Me.cmbComment.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(11, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Feedback Comment"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlSelectSave
        '
        Me.pnlSelectSave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSelectSave.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlSelectSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSelectSave.Location = New System.Drawing.Point(0, 0)
        Me.pnlSelectSave.Name = "pnlSelectSave"
        Me.pnlSelectSave.Size = New System.Drawing.Size(214, 191)
        Me.pnlSelectSave.TabIndex = 10
        '
        'btnSelectNone
        '
        Me.btnSelectNone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSelectNone.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSelectNone.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSelectNone.Location = New System.Drawing.Point(40, 114)
        Me.btnSelectNone.Name = "btnSelectNone"
        Me.btnSelectNone.Size = New System.Drawing.Size(131, 24)
        Me.btnSelectNone.TabIndex = 5
        Me.btnSelectNone.Text = "Select None"
        Me.btnSelectNone.UseVisualStyleBackColor = False
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSelectAll.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSelectAll.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSelectAll.Location = New System.Drawing.Point(40, 77)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(131, 24)
        Me.btnSelectAll.TabIndex = 4
        Me.btnSelectAll.Text = "Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = False
        '
        'btnSelectAllWithFeedback
        '
        Me.btnSelectAllWithFeedback.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSelectAllWithFeedback.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSelectAllWithFeedback.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSelectAllWithFeedback.Location = New System.Drawing.Point(40, 40)
        Me.btnSelectAllWithFeedback.Name = "btnSelectAllWithFeedback"
        Me.btnSelectAllWithFeedback.Size = New System.Drawing.Size(131, 24)
        Me.btnSelectAllWithFeedback.TabIndex = 3
        Me.btnSelectAllWithFeedback.Text = "Select all with feedback"
        Me.btnSelectAllWithFeedback.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabPurchasing)
        Me.TabControl1.Controls.Add(Me.tabSelling)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(672, 307)
        Me.TabControl1.TabIndex = 11
        '
        'tabPurchasing
        '
        Me.tabPurchasing.Controls.Add(Me.pnlPurchased)
        Me.tabPurchasing.Location = New System.Drawing.Point(4, 22)
        Me.tabPurchasing.Name = "tabPurchasing"
        Me.tabPurchasing.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPurchasing.Size = New System.Drawing.Size(664, 281)
        Me.tabPurchasing.TabIndex = 0
        Me.tabPurchasing.Text = "Buying"
        Me.tabPurchasing.UseVisualStyleBackColor = True
        '
        'tabSelling
        '
        Me.tabSelling.Controls.Add(Me.pnlSold)
        Me.tabSelling.Location = New System.Drawing.Point(4, 22)
        Me.tabSelling.Name = "tabSelling"
        Me.tabSelling.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSelling.Size = New System.Drawing.Size(983, 281)
        Me.tabSelling.TabIndex = 1
        Me.tabSelling.Text = "Selling"
        Me.tabSelling.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(672, 502)
        Me.SplitContainer1.SplitterDistance = 307
        Me.SplitContainer1.TabIndex = 12
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.pnlSelectSave)
        Me.SplitContainer2.Size = New System.Drawing.Size(672, 191)
        Me.SplitContainer2.SplitterDistance = 454
        Me.SplitContainer2.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnSelectAllWithFeedback, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSelectNone, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSelectAll, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(212, 189)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'frmProFeedback
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(672, 502)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProFeedback"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Feedback"
        CType(Me.XPPurchased, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XPSold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSold.ResumeLayout(False)
        Me.pnlPurchased.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlSelectSave.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabPurchasing.ResumeLayout(False)
        Me.tabSelling.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ColumnModel2 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents TableModel2 As XPTable.Models.TableModel
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents XPPurchased As XPTable.Models.Table
    Friend WithEvents XPSold As XPTable.Models.Table
    Friend WithEvents pnlSold As System.Windows.Forms.Panel
    Friend WithEvents pnlPurchased As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbComment As System.Windows.Forms.ComboBox
    Friend WithEvents btnLeaveFeedback As System.Windows.Forms.Button
    Friend WithEvents rbPositive As System.Windows.Forms.RadioButton
    Friend WithEvents rbNeutral As System.Windows.Forms.RadioButton
    Friend WithEvents rbNegative As System.Windows.Forms.RadioButton
    Friend WithEvents pnlSelectSave As System.Windows.Forms.Panel
    Friend WithEvents btnSelectAllWithFeedback As System.Windows.Forms.Button
    Friend WithEvents btnSelectNone As System.Windows.Forms.Button
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabPurchasing As System.Windows.Forms.TabPage
    Friend WithEvents tabSelling As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkRandom As System.Windows.Forms.CheckBox
End Class
