Partial Class frmSelectCategory
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents Cat1 As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectCategory))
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
        Me.Cat2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cat2.Location = New System.Drawing.Point(246, 39)
        Me.Cat2.MaxDropDownItems = 16
        Me.Cat2.Name = "Cat2"
        Me.Cat2.Size = New System.Drawing.Size(198, 21)
        Me.Cat2.TabIndex = 2
        '
        'Cat3
        '
        Me.Cat3.BackColor = System.Drawing.Color.White
        Me.Cat3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cat3.Location = New System.Drawing.Point(22, 168)
        Me.Cat3.Name = "Cat3"
        Me.Cat3.Size = New System.Drawing.Size(198, 21)
        Me.Cat3.TabIndex = 3
        '
        'Cat4
        '
        Me.Cat4.BackColor = System.Drawing.Color.White
        Me.Cat4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cat4.Location = New System.Drawing.Point(246, 168)
        Me.Cat4.Name = "Cat4"
        Me.Cat4.Size = New System.Drawing.Size(198, 21)
        Me.Cat4.TabIndex = 4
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
        Me.Cat1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cat1.Location = New System.Drawing.Point(22, 39)
        Me.Cat1.MaxDropDownItems = 16
        Me.Cat1.Name = "Cat1"
        Me.Cat1.Size = New System.Drawing.Size(198, 21)
        Me.Cat1.TabIndex = 8
        '
        'Timer1
        '
        '
        'Cat5
        '
        Me.Cat5.BackColor = System.Drawing.Color.White
        Me.Cat5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cat5.Location = New System.Drawing.Point(22, 298)
        Me.Cat5.Name = "Cat5"
        Me.Cat5.Size = New System.Drawing.Size(198, 21)
        Me.Cat5.TabIndex = 9
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(454, 402)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(84, 36)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(342, 402)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 36)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Cat6
        '
        Me.Cat6.BackColor = System.Drawing.Color.White
        Me.Cat6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cat6.Location = New System.Drawing.Point(246, 298)
        Me.Cat6.Name = "Cat6"
        Me.Cat6.Size = New System.Drawing.Size(198, 21)
        Me.Cat6.TabIndex = 12
        '
        'frmSelectCategory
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
        Me.Name = "frmSelectCategory"
        Me.Text = "frmCategories"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cat5 As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Cat6 As System.Windows.Forms.ComboBox

End Class
