<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInitialStartup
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
        Me.btnGo = New System.Windows.Forms.Button
        Me.radPro = New System.Windows.Forms.RadioButton
        Me.radStandard = New System.Windows.Forms.RadioButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblStarting = New System.Windows.Forms.Label
        Me.lblPleaseWait = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.tmrStartup = New System.Windows.Forms.Timer(Me.components)
        Me.lblAutoStart = New System.Windows.Forms.Label
        Me.Version = New System.Windows.Forms.Label
        Me.Copyright = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(73, 273)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(75, 23)
        Me.btnGo.TabIndex = 0
        Me.btnGo.Text = "Go"
        Me.btnGo.UseVisualStyleBackColor = True
        Me.btnGo.Visible = False
        '
        'radPro
        '
        Me.radPro.AutoSize = True
        Me.radPro.Checked = True
        Me.radPro.Location = New System.Drawing.Point(80, 232)
        Me.radPro.Name = "radPro"
        Me.radPro.Size = New System.Drawing.Size(41, 17)
        Me.radPro.TabIndex = 1
        Me.radPro.TabStop = True
        Me.radPro.Text = "Pro"
        Me.radPro.UseVisualStyleBackColor = True
        Me.radPro.Visible = False
        '
        'radStandard
        '
        Me.radStandard.AutoSize = True
        Me.radStandard.Location = New System.Drawing.Point(80, 209)
        Me.radStandard.Name = "radStandard"
        Me.radStandard.Size = New System.Drawing.Size(68, 17)
        Me.radStandard.TabIndex = 2
        Me.radStandard.Text = "Standard"
        Me.radStandard.UseVisualStyleBackColor = True
        Me.radStandard.Visible = False
        '
        'Timer1
        '
        '
        'lblStarting
        '
        Me.lblStarting.Location = New System.Drawing.Point(52, 223)
        Me.lblStarting.Name = "lblStarting"
        Me.lblStarting.Size = New System.Drawing.Size(128, 16)
        Me.lblStarting.TabIndex = 3
        Me.lblStarting.Text = "Starting DalriRa "
        Me.lblStarting.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStarting.Visible = False
        '
        'lblPleaseWait
        '
        Me.lblPleaseWait.Location = New System.Drawing.Point(52, 239)
        Me.lblPleaseWait.Name = "lblPleaseWait"
        Me.lblPleaseWait.Size = New System.Drawing.Size(128, 13)
        Me.lblPleaseWait.TabIndex = 4
        Me.lblPleaseWait.Text = "Please wait"
        Me.lblPleaseWait.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPleaseWait.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.DalriRa_128x128
        Me.PictureBox1.Location = New System.Drawing.Point(55, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'tmrStartup
        '
        '
        'lblAutoStart
        '
        Me.lblAutoStart.Location = New System.Drawing.Point(52, 206)
        Me.lblAutoStart.Name = "lblAutoStart"
        Me.lblAutoStart.Size = New System.Drawing.Size(128, 17)
        Me.lblAutoStart.TabIndex = 6
        Me.lblAutoStart.Text = "Autostart in 5 seconds"
        Me.lblAutoStart.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAutoStart.Visible = False
        '
        'Version
        '
        Me.Version.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.ForeColor = System.Drawing.Color.DarkBlue
        Me.Version.Location = New System.Drawing.Point(12, 163)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(216, 20)
        Me.Version.TabIndex = 7
        Me.Version.Text = "Version {0}.{1}.{3}.{2:00}"
        Me.Version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Copyright
        '
        Me.Copyright.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Copyright.ForeColor = System.Drawing.Color.DarkBlue
        Me.Copyright.Location = New System.Drawing.Point(12, 180)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(216, 22)
        Me.Copyright.TabIndex = 8
        Me.Copyright.Text = "Copyright DalriRa Ltd"
        Me.Copyright.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(240, 308)
        Me.ShapeContainer1.TabIndex = 9
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderWidth = 5
        Me.RectangleShape1.Location = New System.Drawing.Point(2, 2)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(233, 304)
        '
        'frmInitialStartup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 308)
        Me.ControlBox = False
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.Copyright)
        Me.Controls.Add(Me.lblAutoStart)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblPleaseWait)
        Me.Controls.Add(Me.lblStarting)
        Me.Controls.Add(Me.radStandard)
        Me.Controls.Add(Me.radPro)
        Me.Controls.Add(Me.btnGo)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmInitialStartup"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Initial Startup"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents radPro As System.Windows.Forms.RadioButton
    Friend WithEvents radStandard As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblStarting As System.Windows.Forms.Label
    Friend WithEvents lblPleaseWait As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tmrStartup As System.Windows.Forms.Timer
    Friend WithEvents lblAutoStart As System.Windows.Forms.Label
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Copyright As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
End Class
