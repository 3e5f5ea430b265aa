<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents lblText As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblTitleText As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDialog))
        Me.lblText = New System.Windows.Forms.Label
        Me.btnYes = New System.Windows.Forms.Button
        Me.btnNo = New System.Windows.Forms.Button
        Me.lblTitleText = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblText
        '
        Me.lblText.AccessibleDescription = resources.GetString("lblText.AccessibleDescription")
        Me.lblText.AccessibleName = resources.GetString("lblText.AccessibleName")
        Me.lblText.Anchor = CType(resources.GetObject("lblText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblText.AutoSize = CType(resources.GetObject("lblText.AutoSize"), Boolean)
        Me.lblText.Dock = CType(resources.GetObject("lblText.Dock"), System.Windows.Forms.DockStyle)
        Me.lblText.Enabled = CType(resources.GetObject("lblText.Enabled"), Boolean)
        Me.lblText.Font = CType(resources.GetObject("lblText.Font"), System.Drawing.Font)
        Me.lblText.Image = CType(resources.GetObject("lblText.Image"), System.Drawing.Image)
        Me.lblText.ImageAlign = CType(resources.GetObject("lblText.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblText.ImageIndex = CType(resources.GetObject("lblText.ImageIndex"), Integer)
        Me.lblText.ImeMode = CType(resources.GetObject("lblText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblText.Location = CType(resources.GetObject("lblText.Location"), System.Drawing.Point)
        Me.lblText.Name = "lblText"
        Me.lblText.RightToLeft = CType(resources.GetObject("lblText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblText.Size = CType(resources.GetObject("lblText.Size"), System.Drawing.Size)
        Me.lblText.TabIndex = CType(resources.GetObject("lblText.TabIndex"), Integer)
        Me.lblText.Text = resources.GetString("lblText.Text")
        Me.lblText.TextAlign = CType(resources.GetObject("lblText.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblText.Visible = CType(resources.GetObject("lblText.Visible"), Boolean)
        '
        'btnYes
        '
        Me.btnYes.AccessibleDescription = resources.GetString("btnYes.AccessibleDescription")
        Me.btnYes.AccessibleName = resources.GetString("btnYes.AccessibleName")
        Me.btnYes.Anchor = CType(resources.GetObject("btnYes.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnYes.BackgroundImage = CType(resources.GetObject("btnYes.BackgroundImage"), System.Drawing.Image)
        Me.btnYes.Dock = CType(resources.GetObject("btnYes.Dock"), System.Windows.Forms.DockStyle)
        Me.btnYes.Enabled = CType(resources.GetObject("btnYes.Enabled"), Boolean)
        Me.btnYes.FlatStyle = CType(resources.GetObject("btnYes.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnYes.Font = CType(resources.GetObject("btnYes.Font"), System.Drawing.Font)
        Me.btnYes.Image = CType(resources.GetObject("btnYes.Image"), System.Drawing.Image)
        Me.btnYes.ImageAlign = CType(resources.GetObject("btnYes.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnYes.ImageIndex = CType(resources.GetObject("btnYes.ImageIndex"), Integer)
        Me.btnYes.ImeMode = CType(resources.GetObject("btnYes.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnYes.Location = CType(resources.GetObject("btnYes.Location"), System.Drawing.Point)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.RightToLeft = CType(resources.GetObject("btnYes.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnYes.Size = CType(resources.GetObject("btnYes.Size"), System.Drawing.Size)
        Me.btnYes.TabIndex = CType(resources.GetObject("btnYes.TabIndex"), Integer)
        Me.btnYes.Text = resources.GetString("btnYes.Text")
        Me.btnYes.TextAlign = CType(resources.GetObject("btnYes.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnYes.Visible = CType(resources.GetObject("btnYes.Visible"), Boolean)
        '
        'btnNo
        '
        Me.btnNo.AccessibleDescription = resources.GetString("btnNo.AccessibleDescription")
        Me.btnNo.AccessibleName = resources.GetString("btnNo.AccessibleName")
        Me.btnNo.Anchor = CType(resources.GetObject("btnNo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnNo.BackgroundImage = CType(resources.GetObject("btnNo.BackgroundImage"), System.Drawing.Image)
        Me.btnNo.Dock = CType(resources.GetObject("btnNo.Dock"), System.Windows.Forms.DockStyle)
        Me.btnNo.Enabled = CType(resources.GetObject("btnNo.Enabled"), Boolean)
        Me.btnNo.FlatStyle = CType(resources.GetObject("btnNo.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnNo.Font = CType(resources.GetObject("btnNo.Font"), System.Drawing.Font)
        Me.btnNo.Image = CType(resources.GetObject("btnNo.Image"), System.Drawing.Image)
        Me.btnNo.ImageAlign = CType(resources.GetObject("btnNo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnNo.ImageIndex = CType(resources.GetObject("btnNo.ImageIndex"), Integer)
        Me.btnNo.ImeMode = CType(resources.GetObject("btnNo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnNo.Location = CType(resources.GetObject("btnNo.Location"), System.Drawing.Point)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.RightToLeft = CType(resources.GetObject("btnNo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnNo.Size = CType(resources.GetObject("btnNo.Size"), System.Drawing.Size)
        Me.btnNo.TabIndex = CType(resources.GetObject("btnNo.TabIndex"), Integer)
        Me.btnNo.Text = resources.GetString("btnNo.Text")
        Me.btnNo.TextAlign = CType(resources.GetObject("btnNo.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnNo.Visible = CType(resources.GetObject("btnNo.Visible"), Boolean)
        '
        'lblTitleText
        '
        Me.lblTitleText.AccessibleDescription = resources.GetString("lblTitleText.AccessibleDescription")
        Me.lblTitleText.AccessibleName = resources.GetString("lblTitleText.AccessibleName")
        Me.lblTitleText.Anchor = CType(resources.GetObject("lblTitleText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTitleText.AutoSize = CType(resources.GetObject("lblTitleText.AutoSize"), Boolean)
        Me.lblTitleText.Dock = CType(resources.GetObject("lblTitleText.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTitleText.Enabled = CType(resources.GetObject("lblTitleText.Enabled"), Boolean)
        Me.lblTitleText.Font = CType(resources.GetObject("lblTitleText.Font"), System.Drawing.Font)
        Me.lblTitleText.Image = CType(resources.GetObject("lblTitleText.Image"), System.Drawing.Image)
        Me.lblTitleText.ImageAlign = CType(resources.GetObject("lblTitleText.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTitleText.ImageIndex = CType(resources.GetObject("lblTitleText.ImageIndex"), Integer)
        Me.lblTitleText.ImeMode = CType(resources.GetObject("lblTitleText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTitleText.Location = CType(resources.GetObject("lblTitleText.Location"), System.Drawing.Point)
        Me.lblTitleText.Name = "lblTitleText"
        Me.lblTitleText.RightToLeft = CType(resources.GetObject("lblTitleText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTitleText.Size = CType(resources.GetObject("lblTitleText.Size"), System.Drawing.Size)
        Me.lblTitleText.TabIndex = CType(resources.GetObject("lblTitleText.TabIndex"), Integer)
        Me.lblTitleText.Text = resources.GetString("lblTitleText.Text")
        Me.lblTitleText.TextAlign = CType(resources.GetObject("lblTitleText.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTitleText.Visible = CType(resources.GetObject("lblTitleText.Visible"), Boolean)
        '
        'frmDialog
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTitleText)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.lblText)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmDialog"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub
End Class
