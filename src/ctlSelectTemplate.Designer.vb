<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSelectTemplate
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.btnSelect = New System.Windows.Forms.Button
        Me.PicImage = New System.Windows.Forms.PictureBox
        Me.btnRemove = New System.Windows.Forms.Button
        Me.prgDownloads = New System.Windows.Forms.ProgressBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.prgRating = New System.Windows.Forms.ProgressBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Shadow = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.lblAuthor = New System.Windows.Forms.Label
        CType(Me.PicImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSelect
        '
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelect.Image = Global.DalriRa.My.Resources.Resources.Plus_32x32
        Me.btnSelect.Location = New System.Drawing.Point(216, 310)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(32, 32)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'PicImage
        '
        Me.PicImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicImage.Location = New System.Drawing.Point(3, 3)
        Me.PicImage.Name = "PicImage"
        Me.PicImage.Size = New System.Drawing.Size(189, 323)
        Me.PicImage.TabIndex = 0
        Me.PicImage.TabStop = False
        '
        'btnRemove
        '
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove.Image = Global.DalriRa.My.Resources.Resources.Minus_32x32
        Me.btnRemove.Location = New System.Drawing.Point(178, 310)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(32, 32)
        Me.btnRemove.TabIndex = 2
        Me.btnRemove.UseVisualStyleBackColor = True
        Me.btnRemove.Visible = False
        '
        'prgDownloads
        '
        Me.prgDownloads.BackColor = System.Drawing.Color.Red
        Me.prgDownloads.Location = New System.Drawing.Point(71, 306)
        Me.prgDownloads.Name = "prgDownloads"
        Me.prgDownloads.Size = New System.Drawing.Size(93, 15)
        Me.prgDownloads.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.prgDownloads.TabIndex = 3
        Me.prgDownloads.Value = 75
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 306)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Downloads"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 327)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Rating"
        '
        'prgRating
        '
        Me.prgRating.ForeColor = System.Drawing.Color.Red
        Me.prgRating.Location = New System.Drawing.Point(71, 327)
        Me.prgRating.Name = "prgRating"
        Me.prgRating.Size = New System.Drawing.Size(93, 15)
        Me.prgRating.Step = 1
        Me.prgRating.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.prgRating.TabIndex = 5
        Me.prgRating.Value = 50
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lblAuthor)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnSelect)
        Me.Panel1.Controls.Add(Me.prgRating)
        Me.Panel1.Controls.Add(Me.btnRemove)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.prgDownloads)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(259, 358)
        Me.Panel1.TabIndex = 7
        '
        'Shadow
        '
        Me.Shadow.BackColor = System.Drawing.Color.LightGray
        Me.Shadow.Location = New System.Drawing.Point(15, 17)
        Me.Shadow.Name = "Shadow"
        Me.Shadow.Size = New System.Drawing.Size(260, 358)
        Me.Shadow.TabIndex = 8
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.Add(Me.PicImage)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 14)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(217, 286)
        Me.FlowLayoutPanel1.TabIndex = 7
        '
        'lblAuthor
        '
        Me.lblAuthor.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAuthor.Location = New System.Drawing.Point(0, 0)
        Me.lblAuthor.Name = "lblAuthor"
        Me.lblAuthor.Size = New System.Drawing.Size(259, 14)
        Me.lblAuthor.TabIndex = 8
        Me.lblAuthor.Text = "Author"
        Me.lblAuthor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ctlSelectTemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Shadow)
        Me.Name = "ctlSelectTemplate"
        Me.Size = New System.Drawing.Size(279, 375)
        CType(Me.PicImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PicImage As System.Windows.Forms.PictureBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents prgDownloads As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents prgRating As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Shadow As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblAuthor As System.Windows.Forms.Label

End Class
