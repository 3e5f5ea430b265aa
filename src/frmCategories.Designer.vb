<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCategories
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Cat2 As System.Windows.Forms.ComboBox
    Friend WithEvents Cat3 As System.Windows.Forms.ComboBox
    Friend WithEvents Cat4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblCategory As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Cat1 As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCategories))
        Me.Cat2 = New System.Windows.Forms.ComboBox
        Me.Cat3 = New System.Windows.Forms.ComboBox
        Me.Cat4 = New System.Windows.Forms.ComboBox
        Me.lblCategory = New System.Windows.Forms.Label
        Me.Cat1 = New System.Windows.Forms.ComboBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Cat5 = New System.Windows.Forms.ComboBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Cat6 = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'Cat2
        '
        Me.Cat2.BackColor = System.Drawing.Color.White
        Me.Cat2.Location = New System.Drawing.Point(244, 39)
        Me.Cat2.MaxDropDownItems = 16
        Me.Cat2.Name = "Cat2"
        Me.Cat2.Size = New System.Drawing.Size(198, 21)
        Me.Cat2.TabIndex = 2
        Me.Cat2.Text = "Select Secondary Category"
        '
        'Cat3
        '
        Me.Cat3.BackColor = System.Drawing.Color.White
        Me.Cat3.Location = New System.Drawing.Point(22, 170)
        Me.Cat3.Name = "Cat3"
        Me.Cat3.Size = New System.Drawing.Size(198, 21)
        Me.Cat3.TabIndex = 3
        Me.Cat3.Text = "Select 3rd Level Category"
        '
        'Cat4
        '
        Me.Cat4.BackColor = System.Drawing.Color.White
        Me.Cat4.Location = New System.Drawing.Point(244, 170)
        Me.Cat4.Name = "Cat4"
        Me.Cat4.Size = New System.Drawing.Size(198, 21)
        Me.Cat4.TabIndex = 4
        Me.Cat4.Text = "Select 4th Level Category"
        '
        'lblCategory
        '
        Me.lblCategory.BackColor = System.Drawing.Color.Transparent
        Me.lblCategory.Location = New System.Drawing.Point(52, 12)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(494, 24)
        Me.lblCategory.TabIndex = 5
        Me.lblCategory.UseMnemonic = False
        '
        'Cat1
        '
        Me.Cat1.BackColor = System.Drawing.Color.White
        Me.Cat1.Location = New System.Drawing.Point(22, 39)
        Me.Cat1.MaxDropDownItems = 16
        Me.Cat1.Name = "Cat1"
        Me.Cat1.Size = New System.Drawing.Size(198, 21)
        Me.Cat1.TabIndex = 8
        Me.Cat1.Text = "Select Main Category"
        '
        'Timer1
        '
        '
        'Cat5
        '
        Me.Cat5.BackColor = System.Drawing.Color.White
        Me.Cat5.Location = New System.Drawing.Point(22, 298)
        Me.Cat5.Name = "Cat5"
        Me.Cat5.Size = New System.Drawing.Size(198, 21)
        Me.Cat5.TabIndex = 9
        Me.Cat5.Text = "Select 5th Level Category"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(468, 396)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 42)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(372, 396)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 42)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Cat6
        '
        Me.Cat6.BackColor = System.Drawing.Color.White
        Me.Cat6.Location = New System.Drawing.Point(244, 298)
        Me.Cat6.Name = "Cat6"
        Me.Cat6.Size = New System.Drawing.Size(198, 21)
        Me.Cat6.TabIndex = 12
        Me.Cat6.Text = "Select 6th Level Category"
        '
        'frmCategories
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(558, 454)
        Me.Controls.Add(Me.Cat6)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Cat5)
        Me.Controls.Add(Me.Cat1)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.Cat4)
        Me.Controls.Add(Me.Cat3)
        Me.Controls.Add(Me.Cat2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCategories"
        Me.Text = "Category Selection"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cat6 As System.Windows.Forms.ComboBox
    Friend WithEvents Cat5 As System.Windows.Forms.ComboBox

End Class
