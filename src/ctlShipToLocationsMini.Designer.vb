<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlShipToLocationsMini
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
        Me.chkGroup3Item2 = New System.Windows.Forms.CheckBox
        Me.chkGroup3Item1 = New System.Windows.Forms.CheckBox
        Me.chkGroup3 = New System.Windows.Forms.CheckBox
        Me.chkGroup1Item2 = New System.Windows.Forms.CheckBox
        Me.chkGroup1Item3 = New System.Windows.Forms.CheckBox
        Me.chkGroup1Item4 = New System.Windows.Forms.CheckBox
        Me.chkGroup1Item1 = New System.Windows.Forms.CheckBox
        Me.chkGroup1 = New System.Windows.Forms.CheckBox
        Me.chkGroup2Item2 = New System.Windows.Forms.CheckBox
        Me.chkGroup2Item1 = New System.Windows.Forms.CheckBox
        Me.chkGroup2 = New System.Windows.Forms.CheckBox
        Me.chkGroup2Item4 = New System.Windows.Forms.CheckBox
        Me.chkGroup2Item3 = New System.Windows.Forms.CheckBox
        Me.chkGroup3Item4 = New System.Windows.Forms.CheckBox
        Me.chkGroup3Item3 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'chkGroup3Item2
        '
        Me.chkGroup3Item2.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup3Item2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup3Item2.Location = New System.Drawing.Point(229, 74)
        Me.chkGroup3Item2.Name = "chkGroup3Item2"
        Me.chkGroup3Item2.Size = New System.Drawing.Size(92, 19)
        Me.chkGroup3Item2.TabIndex = 152
        Me.chkGroup3Item2.Tag = "1111"
        Me.chkGroup3Item2.Text = "Japan"
        Me.chkGroup3Item2.UseVisualStyleBackColor = False
        Me.chkGroup3Item2.Visible = False
        '
        'chkGroup3Item1
        '
        Me.chkGroup3Item1.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup3Item1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup3Item1.Location = New System.Drawing.Point(229, 53)
        Me.chkGroup3Item1.Name = "chkGroup3Item1"
        Me.chkGroup3Item1.Size = New System.Drawing.Size(92, 18)
        Me.chkGroup3Item1.TabIndex = 151
        Me.chkGroup3Item1.Tag = "1111"
        Me.chkGroup3Item1.Text = "Australia"
        Me.chkGroup3Item1.UseVisualStyleBackColor = False
        Me.chkGroup3Item1.Visible = False
        '
        'chkGroup3
        '
        Me.chkGroup3.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup3.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup3.Location = New System.Drawing.Point(227, 20)
        Me.chkGroup3.Name = "chkGroup3"
        Me.chkGroup3.Size = New System.Drawing.Size(98, 28)
        Me.chkGroup3.TabIndex = 150
        Me.chkGroup3.Tag = "1111"
        Me.chkGroup3.Text = "Asia"
        Me.chkGroup3.UseVisualStyleBackColor = False
        Me.chkGroup3.Visible = False
        '
        'chkGroup1Item2
        '
        Me.chkGroup1Item2.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup1Item2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup1Item2.Location = New System.Drawing.Point(9, 71)
        Me.chkGroup1Item2.Name = "chkGroup1Item2"
        Me.chkGroup1Item2.Size = New System.Drawing.Size(92, 24)
        Me.chkGroup1Item2.TabIndex = 149
        Me.chkGroup1Item2.Tag = "1111"
        Me.chkGroup1Item2.Text = "Ireland"
        Me.chkGroup1Item2.UseVisualStyleBackColor = False
        Me.chkGroup1Item2.Visible = False
        '
        'chkGroup1Item3
        '
        Me.chkGroup1Item3.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup1Item3.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup1Item3.Location = New System.Drawing.Point(9, 92)
        Me.chkGroup1Item3.Name = "chkGroup1Item3"
        Me.chkGroup1Item3.Size = New System.Drawing.Size(92, 26)
        Me.chkGroup1Item3.TabIndex = 148
        Me.chkGroup1Item3.Tag = "1111"
        Me.chkGroup1Item3.Text = "France"
        Me.chkGroup1Item3.UseVisualStyleBackColor = False
        Me.chkGroup1Item3.Visible = False
        '
        'chkGroup1Item4
        '
        Me.chkGroup1Item4.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup1Item4.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup1Item4.Location = New System.Drawing.Point(9, 115)
        Me.chkGroup1Item4.Name = "chkGroup1Item4"
        Me.chkGroup1Item4.Size = New System.Drawing.Size(92, 22)
        Me.chkGroup1Item4.TabIndex = 147
        Me.chkGroup1Item4.Tag = "1111"
        Me.chkGroup1Item4.Text = "Germany"
        Me.chkGroup1Item4.UseVisualStyleBackColor = False
        Me.chkGroup1Item4.Visible = False
        '
        'chkGroup1Item1
        '
        Me.chkGroup1Item1.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup1Item1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup1Item1.Location = New System.Drawing.Point(9, 51)
        Me.chkGroup1Item1.Name = "chkGroup1Item1"
        Me.chkGroup1Item1.Size = New System.Drawing.Size(102, 20)
        Me.chkGroup1Item1.TabIndex = 146
        Me.chkGroup1Item1.Tag = "1111"
        Me.chkGroup1Item1.Text = "European Union"
        Me.chkGroup1Item1.UseVisualStyleBackColor = False
        Me.chkGroup1Item1.Visible = False
        '
        'chkGroup1
        '
        Me.chkGroup1.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup1.Location = New System.Drawing.Point(3, 22)
        Me.chkGroup1.Name = "chkGroup1"
        Me.chkGroup1.Size = New System.Drawing.Size(108, 25)
        Me.chkGroup1.TabIndex = 143
        Me.chkGroup1.Tag = "1111"
        Me.chkGroup1.Text = "Europe"
        Me.chkGroup1.UseVisualStyleBackColor = False
        Me.chkGroup1.Visible = False
        '
        'chkGroup2Item2
        '
        Me.chkGroup2Item2.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup2Item2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup2Item2.Location = New System.Drawing.Point(117, 74)
        Me.chkGroup2Item2.Name = "chkGroup2Item2"
        Me.chkGroup2Item2.Size = New System.Drawing.Size(109, 19)
        Me.chkGroup2Item2.TabIndex = 142
        Me.chkGroup2Item2.Tag = "1111"
        Me.chkGroup2Item2.Text = "Canada"
        Me.chkGroup2Item2.UseVisualStyleBackColor = False
        Me.chkGroup2Item2.Visible = False
        '
        'chkGroup2Item1
        '
        Me.chkGroup2Item1.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup2Item1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup2Item1.Location = New System.Drawing.Point(117, 52)
        Me.chkGroup2Item1.Name = "chkGroup2Item1"
        Me.chkGroup2Item1.Size = New System.Drawing.Size(109, 20)
        Me.chkGroup2Item1.TabIndex = 141
        Me.chkGroup2Item1.Tag = "1111"
        Me.chkGroup2Item1.Text = "United States"
        Me.chkGroup2Item1.UseVisualStyleBackColor = False
        Me.chkGroup2Item1.Visible = False
        '
        'chkGroup2
        '
        Me.chkGroup2.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup2.Location = New System.Drawing.Point(115, 20)
        Me.chkGroup2.Name = "chkGroup2"
        Me.chkGroup2.Size = New System.Drawing.Size(121, 28)
        Me.chkGroup2.TabIndex = 140
        Me.chkGroup2.Tag = "1111"
        Me.chkGroup2.Text = "N. and S. America"
        Me.chkGroup2.UseVisualStyleBackColor = False
        Me.chkGroup2.Visible = False
        '
        'chkGroup2Item4
        '
        Me.chkGroup2Item4.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup2Item4.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup2Item4.Location = New System.Drawing.Point(117, 117)
        Me.chkGroup2Item4.Name = "chkGroup2Item4"
        Me.chkGroup2Item4.Size = New System.Drawing.Size(109, 19)
        Me.chkGroup2Item4.TabIndex = 154
        Me.chkGroup2Item4.Tag = "1111"
        Me.chkGroup2Item4.Text = "Canada"
        Me.chkGroup2Item4.UseVisualStyleBackColor = False
        Me.chkGroup2Item4.Visible = False
        '
        'chkGroup2Item3
        '
        Me.chkGroup2Item3.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup2Item3.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup2Item3.Location = New System.Drawing.Point(117, 95)
        Me.chkGroup2Item3.Name = "chkGroup2Item3"
        Me.chkGroup2Item3.Size = New System.Drawing.Size(109, 20)
        Me.chkGroup2Item3.TabIndex = 153
        Me.chkGroup2Item3.Tag = "1111"
        Me.chkGroup2Item3.Text = "United States"
        Me.chkGroup2Item3.UseVisualStyleBackColor = False
        Me.chkGroup2Item3.Visible = False
        '
        'chkGroup3Item4
        '
        Me.chkGroup3Item4.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup3Item4.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup3Item4.Location = New System.Drawing.Point(229, 117)
        Me.chkGroup3Item4.Name = "chkGroup3Item4"
        Me.chkGroup3Item4.Size = New System.Drawing.Size(92, 19)
        Me.chkGroup3Item4.TabIndex = 156
        Me.chkGroup3Item4.Tag = "1111"
        Me.chkGroup3Item4.Text = "Japan"
        Me.chkGroup3Item4.UseVisualStyleBackColor = False
        Me.chkGroup3Item4.Visible = False
        '
        'chkGroup3Item3
        '
        Me.chkGroup3Item3.BackColor = System.Drawing.Color.Transparent
        Me.chkGroup3Item3.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup3Item3.Location = New System.Drawing.Point(229, 96)
        Me.chkGroup3Item3.Name = "chkGroup3Item3"
        Me.chkGroup3Item3.Size = New System.Drawing.Size(92, 18)
        Me.chkGroup3Item3.TabIndex = 155
        Me.chkGroup3Item3.Tag = "1111"
        Me.chkGroup3Item3.Text = "Australia"
        Me.chkGroup3Item3.UseVisualStyleBackColor = False
        Me.chkGroup3Item3.Visible = False
        '
        'ctlShipToLocationsMini
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkGroup3Item4)
        Me.Controls.Add(Me.chkGroup3Item3)
        Me.Controls.Add(Me.chkGroup2Item4)
        Me.Controls.Add(Me.chkGroup2Item3)
        Me.Controls.Add(Me.chkGroup3Item2)
        Me.Controls.Add(Me.chkGroup3Item1)
        Me.Controls.Add(Me.chkGroup3)
        Me.Controls.Add(Me.chkGroup1Item2)
        Me.Controls.Add(Me.chkGroup1Item3)
        Me.Controls.Add(Me.chkGroup1Item4)
        Me.Controls.Add(Me.chkGroup1Item1)
        Me.Controls.Add(Me.chkGroup1)
        Me.Controls.Add(Me.chkGroup2Item2)
        Me.Controls.Add(Me.chkGroup2Item1)
        Me.Controls.Add(Me.chkGroup2)
        Me.Name = "ctlShipToLocationsMini"
        Me.Size = New System.Drawing.Size(338, 160)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkGroup3Item2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup3Item1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup1Item2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup1Item3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup1Item4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup1Item1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup2Item2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup2Item1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup2Item4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup2Item3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup3Item4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroup3Item3 As System.Windows.Forms.CheckBox

End Class
