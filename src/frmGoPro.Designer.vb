<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGoPro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGoPro))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnUpgrade = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblUpgradePro = New System.Windows.Forms.Label()
        Me.btnRequestTrial = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTrialMode = New System.Windows.Forms.Label()
        Me.lblDaysLeftOfTrial = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = Global.DalriRa.My.Resources.Resources.DalriRa_128x128
        Me.PictureBox1.Location = New System.Drawing.Point(31, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btnUpgrade
        '
        Me.btnUpgrade.Location = New System.Drawing.Point(325, 195)
        Me.btnUpgrade.Name = "btnUpgrade"
        Me.btnUpgrade.Size = New System.Drawing.Size(120, 28)
        Me.btnUpgrade.TabIndex = 2
        Me.btnUpgrade.Text = "Upgrade Now"
        Me.btnUpgrade.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(547, 286)
        Me.ShapeContainer1.TabIndex = 3
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.White
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.BorderWidth = 5
        Me.RectangleShape1.CornerRadius = 50
        Me.RectangleShape1.Location = New System.Drawing.Point(8, 13)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(530, 258)
        '
        'lblUpgradePro
        '
        Me.lblUpgradePro.BackColor = System.Drawing.Color.White
        Me.lblUpgradePro.Location = New System.Drawing.Point(134, 15)
        Me.lblUpgradePro.Name = "lblUpgradePro"
        Me.lblUpgradePro.Size = New System.Drawing.Size(311, 113)
        Me.lblUpgradePro.TabIndex = 4
        Me.lblUpgradePro.Text = resources.GetString("lblUpgradePro.Text")
        Me.lblUpgradePro.Visible = False
        '
        'btnRequestTrial
        '
        Me.btnRequestTrial.Location = New System.Drawing.Point(39, 195)
        Me.btnRequestTrial.Name = "btnRequestTrial"
        Me.btnRequestTrial.Size = New System.Drawing.Size(120, 28)
        Me.btnRequestTrial.TabIndex = 5
        Me.btnRequestTrial.Text = "RequestTrial"
        Me.btnRequestTrial.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lblDaysLeftOfTrial)
        Me.Panel1.Controls.Add(Me.lblTrialMode)
        Me.Panel1.Controls.Add(Me.lblUpgradePro)
        Me.Panel1.Controls.Add(Me.btnRequestTrial)
        Me.Panel1.Controls.Add(Me.btnUpgrade)
        Me.Panel1.Location = New System.Drawing.Point(31, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(485, 235)
        Me.Panel1.TabIndex = 6
        '
        'lblTrialMode
        '
        Me.lblTrialMode.BackColor = System.Drawing.Color.White
        Me.lblTrialMode.Location = New System.Drawing.Point(134, 15)
        Me.lblTrialMode.Name = "lblTrialMode"
        Me.lblTrialMode.Size = New System.Drawing.Size(311, 113)
        Me.lblTrialMode.TabIndex = 6
        Me.lblTrialMode.Text = "We hope you are enjoying your trial of DalriRa Pro." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To upgrade to the" & _
            " full version please click on the ""Upgrade Now"" button"
        Me.lblTrialMode.Visible = False
        '
        'lblDaysLeftOfTrial
        '
        Me.lblDaysLeftOfTrial.Location = New System.Drawing.Point(3, 139)
        Me.lblDaysLeftOfTrial.Name = "lblDaysLeftOfTrial"
        Me.lblDaysLeftOfTrial.Size = New System.Drawing.Size(479, 26)
        Me.lblDaysLeftOfTrial.TabIndex = 7
        Me.lblDaysLeftOfTrial.Text = "Label1"
        Me.lblDaysLeftOfTrial.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDaysLeftOfTrial.Visible = False
        '
        'frmGoPro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(547, 286)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGoPro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sign up for DalriRa Pro"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnUpgrade As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblUpgradePro As System.Windows.Forms.Label
    Friend WithEvents btnRequestTrial As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblTrialMode As System.Windows.Forms.Label
    Friend WithEvents lblDaysLeftOfTrial As System.Windows.Forms.Label
End Class
