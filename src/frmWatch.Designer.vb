<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWatch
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWatch))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.chkShowRemoved = New System.Windows.Forms.CheckBox
        Me.btnRemoveEnded = New System.Windows.Forms.Button
        Me.lblNumItemsEnded = New System.Windows.Forms.Label
        Me.lblTotalInWatchList = New System.Windows.Forms.Label
        Me.chkShowEnded = New System.Windows.Forms.CheckBox
        Me.FlowPanel = New System.Windows.Forms.FlowLayoutPanel
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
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
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkShowRemoved)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnRemoveEnded)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblNumItemsEnded)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblTotalInWatchList)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkShowEnded)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.FlowPanel)
        Me.SplitContainer1.Size = New System.Drawing.Size(814, 566)
        Me.SplitContainer1.SplitterDistance = 80
        Me.SplitContainer1.TabIndex = 0
        '
        'chkShowRemoved
        '
        Me.chkShowRemoved.AutoSize = True
        Me.chkShowRemoved.Location = New System.Drawing.Point(663, 60)
        Me.chkShowRemoved.Name = "chkShowRemoved"
        Me.chkShowRemoved.Size = New System.Drawing.Size(102, 17)
        Me.chkShowRemoved.TabIndex = 4
        Me.chkShowRemoved.Text = "Show Removed"
        Me.chkShowRemoved.UseVisualStyleBackColor = True
        '
        'btnRemoveEnded
        '
        Me.btnRemoveEnded.Location = New System.Drawing.Point(663, 14)
        Me.btnRemoveEnded.Name = "btnRemoveEnded"
        Me.btnRemoveEnded.Size = New System.Drawing.Size(92, 20)
        Me.btnRemoveEnded.TabIndex = 3
        Me.btnRemoveEnded.Text = "Remove Ended"
        Me.btnRemoveEnded.UseVisualStyleBackColor = True
        '
        'lblNumItemsEnded
        '
        Me.lblNumItemsEnded.AutoSize = True
        Me.lblNumItemsEnded.Location = New System.Drawing.Point(31, 48)
        Me.lblNumItemsEnded.Name = "lblNumItemsEnded"
        Me.lblNumItemsEnded.Size = New System.Drawing.Size(39, 13)
        Me.lblNumItemsEnded.TabIndex = 2
        Me.lblNumItemsEnded.Text = "Label1"
        '
        'lblTotalInWatchList
        '
        Me.lblTotalInWatchList.AutoSize = True
        Me.lblTotalInWatchList.Location = New System.Drawing.Point(31, 21)
        Me.lblTotalInWatchList.Name = "lblTotalInWatchList"
        Me.lblTotalInWatchList.Size = New System.Drawing.Size(39, 13)
        Me.lblTotalInWatchList.TabIndex = 1
        Me.lblTotalInWatchList.Text = "Label1"
        '
        'chkShowEnded
        '
        Me.chkShowEnded.AutoSize = True
        Me.chkShowEnded.Location = New System.Drawing.Point(663, 40)
        Me.chkShowEnded.Name = "chkShowEnded"
        Me.chkShowEnded.Size = New System.Drawing.Size(87, 17)
        Me.chkShowEnded.TabIndex = 0
        Me.chkShowEnded.Text = "Show Ended"
        Me.chkShowEnded.UseVisualStyleBackColor = True
        '
        'FlowPanel
        '
        Me.FlowPanel.AutoScroll = True
        Me.FlowPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.FlowPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowPanel.Location = New System.Drawing.Point(0, 0)
        Me.FlowPanel.Name = "FlowPanel"
        Me.FlowPanel.Size = New System.Drawing.Size(814, 482)
        Me.FlowPanel.TabIndex = 2
        '
        'frmWatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(814, 566)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWatch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Items in your Watch List"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents FlowPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chkShowEnded As System.Windows.Forms.CheckBox
    Friend WithEvents lblTotalInWatchList As System.Windows.Forms.Label
    Friend WithEvents lblNumItemsEnded As System.Windows.Forms.Label
    Friend WithEvents btnRemoveEnded As System.Windows.Forms.Button
    Friend WithEvents chkShowRemoved As System.Windows.Forms.CheckBox
End Class
