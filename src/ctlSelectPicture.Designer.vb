<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSelectPicture
	Inherits System.Windows.Forms.UserControl

	'UserControl overrides dispose to clean up the component list.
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
		Me.R1 = New System.Windows.Forms.PictureBox()
		Me.X1 = New System.Windows.Forms.PictureBox()
		Me.pic1 = New System.Windows.Forms.PictureBox()
		CType(Me.R1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.X1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'R1
		'
		Me.R1.Image = My.Resources.Resources.Rotate_24x24
		Me.R1.Location = New System.Drawing.Point(100, 28)
		Me.R1.Name = "R1"
		Me.R1.Size = New System.Drawing.Size(24, 24)
		Me.R1.TabIndex = 21
		Me.R1.TabStop = False
		'
		'X1
		'
		Me.X1.Image = My.Resources.Resources.Close___Red_X_16x16
		Me.X1.Location = New System.Drawing.Point(103, 67)
		Me.X1.Name = "X1"
		Me.X1.Size = New System.Drawing.Size(16, 16)
		Me.X1.TabIndex = 20
		Me.X1.TabStop = False
		'
		'pic1
		'
		Me.pic1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pic1.Location = New System.Drawing.Point(3, 3)
		Me.pic1.Name = "pic1"
		Me.pic1.Size = New System.Drawing.Size(94, 80)
		Me.pic1.TabIndex = 19
		Me.pic1.TabStop = False
		'
		'ctlSelectPicture
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.R1)
		Me.Controls.Add(Me.X1)
		Me.Controls.Add(Me.pic1)
		Me.Name = "ctlSelectPicture"
		Me.Size = New System.Drawing.Size(129, 89)
		CType(Me.R1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.X1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents R1 As System.Windows.Forms.PictureBox
	Friend WithEvents X1 As System.Windows.Forms.PictureBox
	Friend WithEvents pic1 As System.Windows.Forms.PictureBox

End Class
