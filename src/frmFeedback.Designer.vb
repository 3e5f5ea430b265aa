<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFeedback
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
    Friend WithEvents chkRandom As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFeedback))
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
        CType(Me.XPPurchased, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XPSold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSold.SuspendLayout()
        Me.pnlPurchased.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlSelectSave.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabPurchasing.SuspendLayout()
        Me.tabSelling.SuspendLayout()
        Me.SuspendLayout()
        '
        'XPPurchased
        '
        Me.XPPurchased.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPPurchased.ColumnModel = Me.ColumnModel2
        Me.XPPurchased.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPPurchased.FullRowSelect = True
        Me.XPPurchased.GridLines = XPTable.Models.GridLines.Rows
        Me.XPPurchased.GridLineStyle = XPTable.Models.GridLineStyle.Dot
        Me.XPPurchased.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPPurchased.Location = New System.Drawing.Point(3, 3)
        Me.XPPurchased.Name = "XPPurchased"
        Me.XPPurchased.Size = New System.Drawing.Size(918, 280)
        Me.XPPurchased.TabIndex = 0
        Me.XPPurchased.TableModel = Me.TableModel2
        Me.XPPurchased.Text = "Table1"
        '
        'XPSold
        '
        Me.XPSold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPSold.ColumnModel = Me.ColumnModel1
        Me.XPSold.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPSold.FullRowSelect = True
        Me.XPSold.GridLines = XPTable.Models.GridLines.Rows
        Me.XPSold.GridLineStyle = XPTable.Models.GridLineStyle.Dot
        Me.XPSold.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPSold.Location = New System.Drawing.Point(3, 3)
        Me.XPSold.Name = "XPSold"
        Me.XPSold.Size = New System.Drawing.Size(918, 280)
        Me.XPSold.TabIndex = 0
        Me.XPSold.TableModel = Me.TableModel1
        Me.XPSold.Text = "Table1"
        '
        'pnlSold
        '
        Me.pnlSold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSold.Controls.Add(Me.XPSold)
        Me.pnlSold.Location = New System.Drawing.Point(6, 6)
        Me.pnlSold.Name = "pnlSold"
        Me.pnlSold.Size = New System.Drawing.Size(926, 288)
        Me.pnlSold.TabIndex = 5
        '
        'pnlPurchased
        '
        Me.pnlPurchased.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPurchased.Controls.Add(Me.XPPurchased)
        Me.pnlPurchased.Location = New System.Drawing.Point(6, 6)
        Me.pnlPurchased.Name = "pnlPurchased"
        Me.pnlPurchased.Size = New System.Drawing.Size(926, 288)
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
        Me.Panel1.Location = New System.Drawing.Point(22, 344)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(632, 146)
        Me.Panel1.TabIndex = 9
        '
        'chkRandom
        '
        Me.chkRandom.Location = New System.Drawing.Point(482, 90)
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
        Me.btnLeaveFeedback.Location = New System.Drawing.Point(316, 88)
        Me.btnLeaveFeedback.Name = "btnLeaveFeedback"
        Me.btnLeaveFeedback.Size = New System.Drawing.Size(114, 24)
        Me.btnLeaveFeedback.TabIndex = 2
        Me.btnLeaveFeedback.Text = "Leave Feedback"
        Me.btnLeaveFeedback.UseVisualStyleBackColor = False
        '
        'cmbComment
        '
        Me.cmbComment.Location = New System.Drawing.Point(148, 54)
        Me.cmbComment.Name = "cmbComment"
        Me.cmbComment.Size = New System.Drawing.Size(476, 21)
        Me.cmbComment.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Feedback Comment"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlSelectSave
        '
        Me.pnlSelectSave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSelectSave.Controls.Add(Me.btnSelectNone)
        Me.pnlSelectSave.Controls.Add(Me.btnSelectAll)
        Me.pnlSelectSave.Controls.Add(Me.btnSelectAllWithFeedback)
        Me.pnlSelectSave.Location = New System.Drawing.Point(658, 344)
        Me.pnlSelectSave.Name = "pnlSelectSave"
        Me.pnlSelectSave.Size = New System.Drawing.Size(310, 146)
        Me.pnlSelectSave.TabIndex = 10
        '
        'btnSelectNone
        '
        Me.btnSelectNone.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSelectNone.Location = New System.Drawing.Point(66, 102)
        Me.btnSelectNone.Name = "btnSelectNone"
        Me.btnSelectNone.Size = New System.Drawing.Size(180, 24)
        Me.btnSelectNone.TabIndex = 5
        Me.btnSelectNone.Text = "Select None"
        Me.btnSelectNone.UseVisualStyleBackColor = False
        '
        'btnSelectAll
        '
        Me.btnSelectAll.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSelectAll.Location = New System.Drawing.Point(66, 58)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(180, 24)
        Me.btnSelectAll.TabIndex = 4
        Me.btnSelectAll.Text = "Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = False
        '
        'btnSelectAllWithFeedback
        '
        Me.btnSelectAllWithFeedback.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSelectAllWithFeedback.Location = New System.Drawing.Point(66, 14)
        Me.btnSelectAllWithFeedback.Name = "btnSelectAllWithFeedback"
        Me.btnSelectAllWithFeedback.Size = New System.Drawing.Size(180, 24)
        Me.btnSelectAllWithFeedback.TabIndex = 3
        Me.btnSelectAllWithFeedback.Text = "Select all with feedback"
        Me.btnSelectAllWithFeedback.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabPurchasing)
        Me.TabControl1.Controls.Add(Me.tabSelling)
        Me.TabControl1.Location = New System.Drawing.Point(22, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(946, 326)
        Me.TabControl1.TabIndex = 11
        '
        'tabPurchasing
        '
        Me.tabPurchasing.Controls.Add(Me.pnlPurchased)
        Me.tabPurchasing.Location = New System.Drawing.Point(4, 22)
        Me.tabPurchasing.Name = "tabPurchasing"
        Me.tabPurchasing.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPurchasing.Size = New System.Drawing.Size(938, 300)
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
        Me.tabSelling.Size = New System.Drawing.Size(938, 300)
        Me.tabSelling.TabIndex = 1
        Me.tabSelling.Text = "Selling"
        Me.tabSelling.UseVisualStyleBackColor = True
        '
        'frmFeedback
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(994, 502)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.pnlSelectSave)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFeedback"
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
        Me.ResumeLayout(False)

    End Sub
End Class
