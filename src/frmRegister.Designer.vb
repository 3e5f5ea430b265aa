<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegister))
		Me.rtbEULA = New System.Windows.Forms.RichTextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtEmailAddress = New System.Windows.Forms.TextBox
		Me.txtName = New System.Windows.Forms.TextBox
		Me.txteBayAccount = New System.Windows.Forms.TextBox
		Me.btnOK = New System.Windows.Forms.Button
		Me.radAccept = New System.Windows.Forms.RadioButton
		Me.radDecline = New System.Windows.Forms.RadioButton
		Me.radUK = New System.Windows.Forms.RadioButton
		Me.radRestofWorld = New System.Windows.Forms.RadioButton
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'rtbEULA
		'
		Me.rtbEULA.Enabled = False
		Me.rtbEULA.Location = New System.Drawing.Point(34, 12)
		Me.rtbEULA.Name = "rtbEULA"
		Me.rtbEULA.Size = New System.Drawing.Size(463, 346)
		Me.rtbEULA.TabIndex = 0
		Me.rtbEULA.Text = ""
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(46, 485)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(135, 21)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Email Address : "
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(46, 511)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(135, 21)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Name : "
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(46, 537)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(135, 21)
		Me.Label3.TabIndex = 3
		Me.Label3.Text = "eBay Account Name :"
		'
		'txtEmailAddress
		'
		Me.txtEmailAddress.Enabled = False
		Me.txtEmailAddress.Location = New System.Drawing.Point(170, 482)
		Me.txtEmailAddress.Name = "txtEmailAddress"
		Me.txtEmailAddress.Size = New System.Drawing.Size(219, 20)
		Me.txtEmailAddress.TabIndex = 4
		'
		'txtName
		'
		Me.txtName.Enabled = False
		Me.txtName.Location = New System.Drawing.Point(170, 508)
		Me.txtName.Name = "txtName"
		Me.txtName.Size = New System.Drawing.Size(219, 20)
		Me.txtName.TabIndex = 5
		'
		'txteBayAccount
		'
		Me.txteBayAccount.Enabled = False
		Me.txteBayAccount.Location = New System.Drawing.Point(170, 534)
		Me.txteBayAccount.Name = "txteBayAccount"
		Me.txteBayAccount.Size = New System.Drawing.Size(219, 20)
		Me.txteBayAccount.TabIndex = 6
		'
		'btnOK
		'
		Me.btnOK.Location = New System.Drawing.Point(414, 520)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(83, 34)
		Me.btnOK.TabIndex = 7
		Me.btnOK.Text = "OK"
		Me.btnOK.UseVisualStyleBackColor = True
		'
		'radAccept
		'
		Me.radAccept.AutoSize = True
		Me.radAccept.Enabled = False
		Me.radAccept.Location = New System.Drawing.Point(170, 434)
		Me.radAccept.Name = "radAccept"
		Me.radAccept.Size = New System.Drawing.Size(206, 17)
		Me.radAccept.TabIndex = 8
		Me.radAccept.Text = "I Accept the licence agreement above"
		Me.radAccept.UseVisualStyleBackColor = True
		'
		'radDecline
		'
		Me.radDecline.AutoSize = True
		Me.radDecline.Checked = True
		Me.radDecline.Enabled = False
		Me.radDecline.Location = New System.Drawing.Point(170, 457)
		Me.radDecline.Name = "radDecline"
		Me.radDecline.Size = New System.Drawing.Size(208, 17)
		Me.radDecline.TabIndex = 9
		Me.radDecline.TabStop = True
		Me.radDecline.Text = "I Decline the licence agreement above"
		Me.radDecline.UseVisualStyleBackColor = True
		'
		'radUK
		'
		Me.radUK.AutoSize = True
		Me.radUK.Location = New System.Drawing.Point(68, 10)
		Me.radUK.Name = "radUK"
		Me.radUK.Size = New System.Drawing.Size(100, 17)
		Me.radUK.TabIndex = 10
		Me.radUK.TabStop = True
		Me.radUK.Text = "United Kingdom"
		Me.radUK.UseVisualStyleBackColor = True
		'
		'radRestofWorld
		'
		Me.radRestofWorld.AutoSize = True
		Me.radRestofWorld.Location = New System.Drawing.Point(68, 33)
		Me.radRestofWorld.Name = "radRestofWorld"
		Me.radRestofWorld.Size = New System.Drawing.Size(178, 17)
		Me.radRestofWorld.TabIndex = 11
		Me.radRestofWorld.TabStop = True
		Me.radRestofWorld.Text = "United States and Rest of World"
		Me.radRestofWorld.UseVisualStyleBackColor = True
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.radRestofWorld)
		Me.GroupBox1.Controls.Add(Me.radUK)
		Me.GroupBox1.Location = New System.Drawing.Point(102, 364)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(281, 54)
		Me.GroupBox1.TabIndex = 12
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Location"
		'
		'frmRegister
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(528, 566)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.radDecline)
		Me.Controls.Add(Me.radAccept)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.txteBayAccount)
		Me.Controls.Add(Me.txtName)
		Me.Controls.Add(Me.txtEmailAddress)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.rtbEULA)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "frmRegister"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Registration and End User License Agreement"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents rtbEULA As System.Windows.Forms.RichTextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
	Friend WithEvents txtName As System.Windows.Forms.TextBox
	Friend WithEvents txteBayAccount As System.Windows.Forms.TextBox
	Friend WithEvents btnOK As System.Windows.Forms.Button
	Friend WithEvents radAccept As System.Windows.Forms.RadioButton
	Friend WithEvents radDecline As System.Windows.Forms.RadioButton
	Friend WithEvents radUK As System.Windows.Forms.RadioButton
	Friend WithEvents radRestofWorld As System.Windows.Forms.RadioButton
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
