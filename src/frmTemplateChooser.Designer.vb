<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTemplateChooser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTemplateChooser))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip1 = New System.Windows.Forms.Samples.HeaderStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.tvCategories = New System.Windows.Forms.TreeView
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip2 = New System.Windows.Forms.Samples.HeaderStrip
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.lblSelectedTemplate = New System.Windows.Forms.Label
        Me.picSelectedTemplate = New System.Windows.Forms.PictureBox
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.tabsTemplates = New System.Windows.Forms.TabControl
        Me.tabChooseTemplate = New System.Windows.Forms.TabPage
        Me.flpTemplates = New System.Windows.Forms.FlowLayoutPanel
        Me.tabPreviewTemplate = New System.Windows.Forms.TabPage
        Me.Web1 = New System.Windows.Forms.WebBrowser
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.btnLoadAllTemplateThumbs = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.HeaderStrip1.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.HeaderStrip2.SuspendLayout()
        CType(Me.picSelectedTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.tabsTemplates.SuspendLayout()
        Me.tabChooseTemplate.SuspendLayout()
        Me.tabPreviewTemplate.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(838, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 712)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(838, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.PowderBlue
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnOK)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCancel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnLoadAllTemplateThumbs)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer1.Size = New System.Drawing.Size(838, 688)
        Me.SplitContainer1.SplitterDistance = 169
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer2.Size = New System.Drawing.Size(169, 688)
        Me.SplitContainer2.SplitterDistance = 484
        Me.SplitContainer2.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BackColor = System.Drawing.Color.PowderBlue
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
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
        Me.SplitContainer3.Panel2.Controls.Add(Me.tvCategories)
        Me.SplitContainer3.Size = New System.Drawing.Size(169, 484)
        Me.SplitContainer3.SplitterDistance = 25
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 0
        '
        'HeaderStrip1
        '
        Me.HeaderStrip1.AutoSize = False
        Me.HeaderStrip1.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip1.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1})
        Me.HeaderStrip1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip1.Name = "HeaderStrip1"
        Me.HeaderStrip1.Size = New System.Drawing.Size(169, 25)
        Me.HeaderStrip1.TabIndex = 0
        Me.HeaderStrip1.Text = "HeaderStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(161, 22)
        Me.ToolStripLabel1.Text = "Available Templates"
        '
        'tvCategories
        '
        Me.tvCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvCategories.ImageIndex = 0
        Me.tvCategories.ImageList = Me.ImageList
        Me.tvCategories.Location = New System.Drawing.Point(0, 0)
        Me.tvCategories.Name = "tvCategories"
        Me.tvCategories.SelectedImageIndex = 0
        Me.tvCategories.Size = New System.Drawing.Size(169, 458)
        Me.tvCategories.TabIndex = 0
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList.Images.SetKeyName(0, "folder_closed.png")
        Me.ImageList.Images.SetKeyName(1, "folder.png")
        Me.ImageList.Images.SetKeyName(2, "form_blue.png")
        Me.ImageList.Images.SetKeyName(3, "form_red.png")
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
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
        Me.SplitContainer5.Panel2.Controls.Add(Me.lblSelectedTemplate)
        Me.SplitContainer5.Panel2.Controls.Add(Me.picSelectedTemplate)
        Me.SplitContainer5.Size = New System.Drawing.Size(169, 200)
        Me.SplitContainer5.SplitterDistance = 25
        Me.SplitContainer5.SplitterWidth = 1
        Me.SplitContainer5.TabIndex = 0
        '
        'HeaderStrip2
        '
        Me.HeaderStrip2.AutoSize = False
        Me.HeaderStrip2.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip2.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2})
        Me.HeaderStrip2.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip2.Name = "HeaderStrip2"
        Me.HeaderStrip2.Size = New System.Drawing.Size(169, 25)
        Me.HeaderStrip2.TabIndex = 0
        Me.HeaderStrip2.Text = "HeaderStrip2"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripLabel2.Text = "Selected Template"
        '
        'lblSelectedTemplate
        '
        Me.lblSelectedTemplate.Location = New System.Drawing.Point(3, 151)
        Me.lblSelectedTemplate.Name = "lblSelectedTemplate"
        Me.lblSelectedTemplate.Size = New System.Drawing.Size(200, 18)
        Me.lblSelectedTemplate.TabIndex = 1
        Me.lblSelectedTemplate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picSelectedTemplate
        '
        Me.picSelectedTemplate.Location = New System.Drawing.Point(45, 3)
        Me.picSelectedTemplate.Name = "picSelectedTemplate"
        Me.picSelectedTemplate.Size = New System.Drawing.Size(114, 144)
        Me.picSelectedTemplate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSelectedTemplate.TabIndex = 0
        Me.picSelectedTemplate.TabStop = False
        '
        'SplitContainer4
        '
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.tabsTemplates)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer4.Panel2.Controls.Add(Me.PictureBox1)
        Me.SplitContainer4.Size = New System.Drawing.Size(665, 647)
        Me.SplitContainer4.SplitterDistance = 554
        Me.SplitContainer4.TabIndex = 0
        '
        'tabsTemplates
        '
        Me.tabsTemplates.Controls.Add(Me.tabChooseTemplate)
        Me.tabsTemplates.Controls.Add(Me.tabPreviewTemplate)
        Me.tabsTemplates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabsTemplates.Location = New System.Drawing.Point(0, 0)
        Me.tabsTemplates.Name = "tabsTemplates"
        Me.tabsTemplates.SelectedIndex = 0
        Me.tabsTemplates.Size = New System.Drawing.Size(665, 554)
        Me.tabsTemplates.TabIndex = 0
        '
        'tabChooseTemplate
        '
        Me.tabChooseTemplate.Controls.Add(Me.flpTemplates)
        Me.tabChooseTemplate.Location = New System.Drawing.Point(4, 22)
        Me.tabChooseTemplate.Name = "tabChooseTemplate"
        Me.tabChooseTemplate.Padding = New System.Windows.Forms.Padding(3)
        Me.tabChooseTemplate.Size = New System.Drawing.Size(657, 528)
        Me.tabChooseTemplate.TabIndex = 0
        Me.tabChooseTemplate.Text = "Choose Template"
        Me.tabChooseTemplate.UseVisualStyleBackColor = True
        '
        'flpTemplates
        '
        Me.flpTemplates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpTemplates.Location = New System.Drawing.Point(3, 3)
        Me.flpTemplates.Name = "flpTemplates"
        Me.flpTemplates.Size = New System.Drawing.Size(651, 522)
        Me.flpTemplates.TabIndex = 0
        '
        'tabPreviewTemplate
        '
        Me.tabPreviewTemplate.Controls.Add(Me.Web1)
        Me.tabPreviewTemplate.Location = New System.Drawing.Point(4, 22)
        Me.tabPreviewTemplate.Name = "tabPreviewTemplate"
        Me.tabPreviewTemplate.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPreviewTemplate.Size = New System.Drawing.Size(657, 569)
        Me.tabPreviewTemplate.TabIndex = 1
        Me.tabPreviewTemplate.Text = "Preview Template"
        Me.tabPreviewTemplate.UseVisualStyleBackColor = True
        '
        'Web1
        '
        Me.Web1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Web1.Location = New System.Drawing.Point(3, 3)
        Me.Web1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Web1.Name = "Web1"
        Me.Web1.Size = New System.Drawing.Size(651, 563)
        Me.Web1.TabIndex = 0
        '
        'SplitContainer6
        '
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Size = New System.Drawing.Size(665, 62)
        Me.SplitContainer6.SplitterDistance = 183
        Me.SplitContainer6.TabIndex = 1
        '
        'btnLoadAllTemplateThumbs
        '
        Me.btnLoadAllTemplateThumbs.Location = New System.Drawing.Point(10, 649)
        Me.btnLoadAllTemplateThumbs.Name = "btnLoadAllTemplateThumbs"
        Me.btnLoadAllTemplateThumbs.Size = New System.Drawing.Size(169, 36)
        Me.btnLoadAllTemplateThumbs.TabIndex = 3
        Me.btnLoadAllTemplateThumbs.Text = "Load all template thumbnails"
        Me.btnLoadAllTemplateThumbs.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(241, 647)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(89, 36)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(336, 647)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(89, 36)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(10, -55)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(118, 144)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'frmTemplateChooser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(838, 734)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmTemplateChooser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choose Template"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.HeaderStrip1.ResumeLayout(False)
        Me.HeaderStrip1.PerformLayout()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.HeaderStrip2.ResumeLayout(False)
        Me.HeaderStrip2.PerformLayout()
        CType(Me.picSelectedTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.tabsTemplates.ResumeLayout(False)
        Me.tabChooseTemplate.ResumeLayout(False)
        Me.tabPreviewTemplate.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents tvCategories As System.Windows.Forms.TreeView
    Friend WithEvents tabsTemplates As System.Windows.Forms.TabControl
    Friend WithEvents tabChooseTemplate As System.Windows.Forms.TabPage
    Friend WithEvents tabPreviewTemplate As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip1 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents flpTemplates As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Web1 As System.Windows.Forms.WebBrowser
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip2 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblSelectedTemplate As System.Windows.Forms.Label
    Friend WithEvents picSelectedTemplate As System.Windows.Forms.PictureBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnLoadAllTemplateThumbs As System.Windows.Forms.Button
End Class
