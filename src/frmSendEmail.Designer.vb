<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendEmail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSendEmail))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip1 = New System.Windows.Forms.Samples.HeaderStrip
        Me.tsbSetText5 = New System.Windows.Forms.ToolStripButton
        Me.tsbSetText4 = New System.Windows.Forms.ToolStripButton
        Me.tsbSetText3 = New System.Windows.Forms.ToolStripButton
        Me.tsbSetText2 = New System.Windows.Forms.ToolStripButton
        Me.tsbSetText1 = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.grpRecipients = New System.Windows.Forms.GroupBox
        Me.lstRecipients = New System.Windows.Forms.ListView
        Me.clmItemId = New System.Windows.Forms.ColumnHeader
        Me.clmEmail = New System.Windows.Forms.ColumnHeader
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.grpMessageOptions = New System.Windows.Forms.GroupBox
        Me.txtPreviewSubject = New System.Windows.Forms.TextBox
        Me.chkCopyMe = New System.Windows.Forms.CheckBox
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.cmnuSetText = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.lblSubject = New System.Windows.Forms.Label
        Me.grpPreview = New System.Windows.Forms.GroupBox
        Me.chkPreview = New System.Windows.Forms.CheckBox
        Me.grpMessage = New System.Windows.Forms.GroupBox
        Me.rtbPreview = New System.Windows.Forms.RichTextBox
        Me.rtbMessage = New System.Windows.Forms.RichTextBox
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbSend = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.HeaderStrip1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.grpRecipients.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.grpMessageOptions.SuspendLayout()
        Me.grpPreview.SuspendLayout()
        Me.grpMessage.SuspendLayout()
        Me.ToolStripContainer1.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.grpMessage)
        Me.SplitContainer1.Size = New System.Drawing.Size(592, 519)
        Me.SplitContainer1.SplitterDistance = 145
        Me.SplitContainer1.TabIndex = 0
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
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer3.Size = New System.Drawing.Size(592, 145)
        Me.SplitContainer3.SplitterDistance = 25
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 0
        '
        'HeaderStrip1
        '
        Me.HeaderStrip1.AutoSize = False
        Me.HeaderStrip1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip1.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSetText5, Me.tsbSetText4, Me.tsbSetText3, Me.tsbSetText2, Me.tsbSetText1})
        Me.HeaderStrip1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip1.Name = "HeaderStrip1"
        Me.HeaderStrip1.Size = New System.Drawing.Size(592, 25)
        Me.HeaderStrip1.TabIndex = 0
        Me.HeaderStrip1.Text = "HeaderStrip1"
        '
        'tsbSetText5
        '
        Me.tsbSetText5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSetText5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSetText5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSetText5.Name = "tsbSetText5"
        Me.tsbSetText5.Size = New System.Drawing.Size(54, 22)
        Me.tsbSetText5.Text = "SetText5"
        '
        'tsbSetText4
        '
        Me.tsbSetText4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSetText4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSetText4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSetText4.Name = "tsbSetText4"
        Me.tsbSetText4.Size = New System.Drawing.Size(54, 22)
        Me.tsbSetText4.Text = "SetText4"
        '
        'tsbSetText3
        '
        Me.tsbSetText3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSetText3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSetText3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSetText3.Name = "tsbSetText3"
        Me.tsbSetText3.Size = New System.Drawing.Size(54, 22)
        Me.tsbSetText3.Text = "SetText3"
        '
        'tsbSetText2
        '
        Me.tsbSetText2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSetText2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSetText2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSetText2.Name = "tsbSetText2"
        Me.tsbSetText2.Size = New System.Drawing.Size(54, 22)
        Me.tsbSetText2.Text = "SetText2"
        '
        'tsbSetText1
        '
        Me.tsbSetText1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSetText1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSetText1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSetText1.Name = "tsbSetText1"
        Me.tsbSetText1.Size = New System.Drawing.Size(54, 22)
        Me.tsbSetText1.Text = "SetText1"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer2.Panel1.Controls.Add(Me.grpRecipients)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Size = New System.Drawing.Size(592, 119)
        Me.SplitContainer2.SplitterDistance = 197
        Me.SplitContainer2.TabIndex = 0
        '
        'grpRecipients
        '
        Me.grpRecipients.Controls.Add(Me.lstRecipients)
        Me.grpRecipients.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpRecipients.Location = New System.Drawing.Point(0, 0)
        Me.grpRecipients.Name = "grpRecipients"
        Me.grpRecipients.Size = New System.Drawing.Size(197, 119)
        Me.grpRecipients.TabIndex = 0
        Me.grpRecipients.TabStop = False
        Me.grpRecipients.Text = "Recipients"
        '
        'lstRecipients
        '
        Me.lstRecipients.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmItemId, Me.clmEmail})
        Me.lstRecipients.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstRecipients.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstRecipients.FullRowSelect = True
        Me.lstRecipients.Location = New System.Drawing.Point(3, 16)
        Me.lstRecipients.MultiSelect = False
        Me.lstRecipients.Name = "lstRecipients"
        Me.lstRecipients.Size = New System.Drawing.Size(191, 100)
        Me.lstRecipients.TabIndex = 0
        Me.lstRecipients.UseCompatibleStateImageBehavior = False
        Me.lstRecipients.View = System.Windows.Forms.View.Details
        '
        'clmItemId
        '
        Me.clmItemId.Text = "Item Id"
        '
        'clmEmail
        '
        Me.clmEmail.Text = "Email"
        Me.clmEmail.Width = 120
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
        Me.SplitContainer4.Panel1.Controls.Add(Me.grpMessageOptions)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.grpPreview)
        Me.SplitContainer4.Size = New System.Drawing.Size(391, 119)
        Me.SplitContainer4.SplitterDistance = 65
        Me.SplitContainer4.TabIndex = 0
        '
        'grpMessageOptions
        '
        Me.grpMessageOptions.Controls.Add(Me.txtPreviewSubject)
        Me.grpMessageOptions.Controls.Add(Me.chkCopyMe)
        Me.grpMessageOptions.Controls.Add(Me.txtSubject)
        Me.grpMessageOptions.Controls.Add(Me.lblSubject)
        Me.grpMessageOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpMessageOptions.Location = New System.Drawing.Point(0, 0)
        Me.grpMessageOptions.Name = "grpMessageOptions"
        Me.grpMessageOptions.Size = New System.Drawing.Size(391, 65)
        Me.grpMessageOptions.TabIndex = 0
        Me.grpMessageOptions.TabStop = False
        Me.grpMessageOptions.Text = "Message Options"
        '
        'txtPreviewSubject
        '
        Me.txtPreviewSubject.Location = New System.Drawing.Point(68, 20)
        Me.txtPreviewSubject.Name = "txtPreviewSubject"
        Me.txtPreviewSubject.ReadOnly = True
        Me.txtPreviewSubject.Size = New System.Drawing.Size(317, 20)
        Me.txtPreviewSubject.TabIndex = 3
        Me.txtPreviewSubject.Visible = False
        '
        'chkCopyMe
        '
        Me.chkCopyMe.AutoSize = True
        Me.chkCopyMe.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCopyMe.Location = New System.Drawing.Point(317, 44)
        Me.chkCopyMe.Name = "chkCopyMe"
        Me.chkCopyMe.Size = New System.Drawing.Size(68, 17)
        Me.chkCopyMe.TabIndex = 2
        Me.chkCopyMe.Text = "Copy Me"
        Me.chkCopyMe.UseVisualStyleBackColor = True
        '
        'txtSubject
        '
        Me.txtSubject.ContextMenuStrip = Me.cmnuSetText
        Me.txtSubject.Location = New System.Drawing.Point(68, 20)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(317, 20)
        Me.txtSubject.TabIndex = 1
        '
        'cmnuSetText
        '
        Me.cmnuSetText.Name = "cmnuSetText"
        Me.cmnuSetText.Size = New System.Drawing.Size(61, 4)
        '
        'lblSubject
        '
        Me.lblSubject.AutoSize = True
        Me.lblSubject.Location = New System.Drawing.Point(13, 23)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(43, 13)
        Me.lblSubject.TabIndex = 0
        Me.lblSubject.Text = "Subject"
        '
        'grpPreview
        '
        Me.grpPreview.Controls.Add(Me.chkPreview)
        Me.grpPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpPreview.Location = New System.Drawing.Point(0, 0)
        Me.grpPreview.Name = "grpPreview"
        Me.grpPreview.Size = New System.Drawing.Size(391, 50)
        Me.grpPreview.TabIndex = 0
        Me.grpPreview.TabStop = False
        Me.grpPreview.Text = "Preview Mode"
        '
        'chkPreview
        '
        Me.chkPreview.AutoSize = True
        Me.chkPreview.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPreview.Location = New System.Drawing.Point(291, 19)
        Me.chkPreview.Name = "chkPreview"
        Me.chkPreview.Size = New System.Drawing.Size(94, 17)
        Me.chkPreview.TabIndex = 2
        Me.chkPreview.Text = "Preview Mode"
        Me.chkPreview.UseVisualStyleBackColor = True
        '
        'grpMessage
        '
        Me.grpMessage.Controls.Add(Me.rtbPreview)
        Me.grpMessage.Controls.Add(Me.rtbMessage)
        Me.grpMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpMessage.Location = New System.Drawing.Point(0, 0)
        Me.grpMessage.Name = "grpMessage"
        Me.grpMessage.Size = New System.Drawing.Size(592, 370)
        Me.grpMessage.TabIndex = 2
        Me.grpMessage.TabStop = False
        Me.grpMessage.Text = "Message"
        '
        'rtbPreview
        '
        Me.rtbPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbPreview.Location = New System.Drawing.Point(3, 16)
        Me.rtbPreview.Name = "rtbPreview"
        Me.rtbPreview.ReadOnly = True
        Me.rtbPreview.Size = New System.Drawing.Size(586, 351)
        Me.rtbPreview.TabIndex = 3
        Me.rtbPreview.Text = ""
        Me.rtbPreview.Visible = False
        '
        'rtbMessage
        '
        Me.rtbMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbMessage.ContextMenuStrip = Me.cmnuSetText
        Me.rtbMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbMessage.Location = New System.Drawing.Point(3, 16)
        Me.rtbMessage.Name = "rtbMessage"
        Me.rtbMessage.Size = New System.Drawing.Size(586, 351)
        Me.rtbMessage.TabIndex = 1
        Me.rtbMessage.Text = ""
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.BottomToolStripPanel
        '
        Me.ToolStripContainer1.BottomToolStripPanel.Controls.Add(Me.StatusStrip1)
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(592, 519)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(592, 566)
        Me.ToolStripContainer1.TabIndex = 1
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(592, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(300, 17)
        Me.ToolStripStatusLabel1.Text = "Waiting to Send ....."
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(79, 17)
        Me.ToolStripStatusLabel2.Text = "Send Progress "
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripProgressBar1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSend})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(63, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tsbSend
        '
        Me.tsbSend.Image = CType(resources.GetObject("tsbSend.Image"), System.Drawing.Image)
        Me.tsbSend.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSend.Name = "tsbSend"
        Me.tsbSend.Size = New System.Drawing.Size(51, 22)
        Me.tsbSend.Text = "Send"
        '
        'frmSendEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 566)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSendEmail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send Email to Users"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.HeaderStrip1.ResumeLayout(False)
        Me.HeaderStrip1.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.grpRecipients.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.grpMessageOptions.ResumeLayout(False)
        Me.grpMessageOptions.PerformLayout()
        Me.grpPreview.ResumeLayout(False)
        Me.grpPreview.PerformLayout()
        Me.grpMessage.ResumeLayout(False)
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.BottomToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents grpRecipients As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents grpMessageOptions As System.Windows.Forms.GroupBox
    Friend WithEvents HeaderStrip1 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSend As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkCopyMe As System.Windows.Forms.CheckBox
    Friend WithEvents tsbSetText5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSetText4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSetText3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSetText2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSetText1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents grpMessage As System.Windows.Forms.GroupBox
    Friend WithEvents rtbMessage As System.Windows.Forms.RichTextBox
    Friend WithEvents chkPreview As System.Windows.Forms.CheckBox
    Friend WithEvents lstRecipients As System.Windows.Forms.ListView
    Friend WithEvents clmItemId As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmEmail As System.Windows.Forms.ColumnHeader
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents rtbPreview As System.Windows.Forms.RichTextBox
    Friend WithEvents grpPreview As System.Windows.Forms.GroupBox
    Friend WithEvents txtPreviewSubject As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmnuSetText As System.Windows.Forms.ContextMenuStrip
End Class
