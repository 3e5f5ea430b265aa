<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegisterOnEbay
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegisterOnEbay))
        Me.Label1 = New System.Windows.Forms.Label
        Me.grpNewRegistration = New System.Windows.Forms.GroupBox
        Me.grpSelectCountry = New System.Windows.Forms.GroupBox
        Me.cboSites = New System.Windows.Forms.ComboBox
        Me.btnSelect = New System.Windows.Forms.Button
        Me.grpNewUser = New System.Windows.Forms.GroupBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnUseThisUsername = New System.Windows.Forms.Button
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.grpNewRegistration.SuspendLayout()
        Me.grpSelectCountry.SuspendLayout()
        Me.grpNewUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(436, 47)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'grpNewRegistration
        '
        Me.grpNewRegistration.Controls.Add(Me.grpNewUser)
        Me.grpNewRegistration.Controls.Add(Me.grpSelectCountry)
        Me.grpNewRegistration.Controls.Add(Me.Label1)
        Me.grpNewRegistration.Location = New System.Drawing.Point(12, 12)
        Me.grpNewRegistration.Name = "grpNewRegistration"
        Me.grpNewRegistration.Size = New System.Drawing.Size(448, 324)
        Me.grpNewRegistration.TabIndex = 1
        Me.grpNewRegistration.TabStop = False
        Me.grpNewRegistration.Text = "New eBay Registration"
        '
        'grpSelectCountry
        '
        Me.grpSelectCountry.Controls.Add(Me.btnSelect)
        Me.grpSelectCountry.Controls.Add(Me.cboSites)
        Me.grpSelectCountry.Location = New System.Drawing.Point(19, 88)
        Me.grpSelectCountry.Name = "grpSelectCountry"
        Me.grpSelectCountry.Size = New System.Drawing.Size(410, 96)
        Me.grpSelectCountry.TabIndex = 2
        Me.grpSelectCountry.TabStop = False
        Me.grpSelectCountry.Text = "Please choose the country on which you wish to register with eBay."
        '
        'cboSites
        '
        Me.cboSites.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSites.FormattingEnabled = True
        Me.cboSites.Location = New System.Drawing.Point(20, 49)
        Me.cboSites.Name = "cboSites"
        Me.cboSites.Size = New System.Drawing.Size(221, 21)
        Me.cboSites.TabIndex = 0
        '
        'btnSelect
        '
        Me.btnSelect.Enabled = False
        Me.btnSelect.Location = New System.Drawing.Point(268, 48)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(73, 21)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "Select"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'grpNewUser
        '
        Me.grpNewUser.Controls.Add(Me.txtUserName)
        Me.grpNewUser.Controls.Add(Me.btnUseThisUsername)
        Me.grpNewUser.Enabled = False
        Me.grpNewUser.Location = New System.Drawing.Point(19, 202)
        Me.grpNewUser.Name = "grpNewUser"
        Me.grpNewUser.Size = New System.Drawing.Size(410, 100)
        Me.grpNewUser.TabIndex = 3
        Me.grpNewUser.TabStop = False
        Me.grpNewUser.Text = "Enter you new eBay User Name and click on the ""Use This Username"" button"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(380, 363)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(79, 31)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnUseThisUsername
        '
        Me.btnUseThisUsername.Location = New System.Drawing.Point(251, 43)
        Me.btnUseThisUsername.Name = "btnUseThisUsername"
        Me.btnUseThisUsername.Size = New System.Drawing.Size(136, 21)
        Me.btnUseThisUsername.TabIndex = 0
        Me.btnUseThisUsername.Text = "Use This Username"
        Me.btnUseThisUsername.UseVisualStyleBackColor = True
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(20, 44)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(206, 20)
        Me.txtUserName.TabIndex = 1
        '
        'frmRegisterOnEbay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(472, 409)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grpNewRegistration)
        Me.Name = "frmRegisterOnEbay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Register on eBay"
        Me.grpNewRegistration.ResumeLayout(False)
        Me.grpSelectCountry.ResumeLayout(False)
        Me.grpNewUser.ResumeLayout(False)
        Me.grpNewUser.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpNewRegistration As System.Windows.Forms.GroupBox
    Friend WithEvents grpSelectCountry As System.Windows.Forms.GroupBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents cboSites As System.Windows.Forms.ComboBox
    Friend WithEvents grpNewUser As System.Windows.Forms.GroupBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents btnUseThisUsername As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
