<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUsers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnAddNewUser As System.Windows.Forms.Button
    Friend WithEvents cmbUsers As System.Windows.Forms.ComboBox
    Friend WithEvents btnChangeUser As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUsers))
        Me.btnAddNewUser = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.cmbUsers = New System.Windows.Forms.ComboBox
        Me.btnChangeUser = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnAddNewUser
        '
        Me.btnAddNewUser.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAddNewUser.Location = New System.Drawing.Point(40, 214)
        Me.btnAddNewUser.Name = "btnAddNewUser"
        Me.btnAddNewUser.Size = New System.Drawing.Size(94, 40)
        Me.btnAddNewUser.TabIndex = 10
        Me.btnAddNewUser.Text = "Add New User"
        Me.btnAddNewUser.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnOK.Location = New System.Drawing.Point(372, 220)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(66, 42)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'cmbUsers
        '
        Me.cmbUsers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUsers.FormattingEnabled = True
        Me.cmbUsers.Location = New System.Drawing.Point(56, 51)
        Me.cmbUsers.Name = "cmbUsers"
        Me.cmbUsers.Size = New System.Drawing.Size(350, 21)
        Me.cmbUsers.TabIndex = 12
        '
        'btnChangeUser
        '
        Me.btnChangeUser.Location = New System.Drawing.Point(143, 89)
        Me.btnChangeUser.Name = "btnChangeUser"
        Me.btnChangeUser.Size = New System.Drawing.Size(184, 32)
        Me.btnChangeUser.TabIndex = 13
        Me.btnChangeUser.Text = "Change User"
        Me.btnChangeUser.UseVisualStyleBackColor = True
        '
        'frmUsers
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(462, 278)
        Me.Controls.Add(Me.btnChangeUser)
        Me.Controls.Add(Me.cmbUsers)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnAddNewUser)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUsers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add or Change User"
        Me.ResumeLayout(False)

    End Sub

End Class
