<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdmin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPreferences As System.Windows.Forms.Button
    Friend WithEvents lblAlertsAdmin As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnInitialSetup As System.Windows.Forms.Button
    Friend WithEvents lblTemplates As System.Windows.Forms.Label
    Friend WithEvents btnUpdateTemplates As System.Windows.Forms.Button
    Friend WithEvents btnLogAlert As System.Windows.Forms.Button
    Friend WithEvents lblLogAlert As System.Windows.Forms.Label
    Friend WithEvents btnAlertsAdmin As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdmin))
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAlertsAdmin = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnPreferences = New System.Windows.Forms.Button
        Me.lblAlertsAdmin = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnInitialSetup = New System.Windows.Forms.Button
        Me.lblTemplates = New System.Windows.Forms.Label
        Me.btnUpdateTemplates = New System.Windows.Forms.Button
        Me.btnLogAlert = New System.Windows.Forms.Button
        Me.lblLogAlert = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(242, 184)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(512, 31)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Preferences are used for listings and allow defaults to be set for the type of pa" & _
            "yments accepted and list of ship to locations. Here you can also set your PayPal" & _
            " email address"
        '
        'btnAlertsAdmin
        '
        Me.btnAlertsAdmin.Location = New System.Drawing.Point(75, 123)
        Me.btnAlertsAdmin.Name = "btnAlertsAdmin"
        Me.btnAlertsAdmin.Size = New System.Drawing.Size(150, 28)
        Me.btnAlertsAdmin.TabIndex = 8
        Me.btnAlertsAdmin.Text = "Alerts Admin"
        Me.btnAlertsAdmin.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(696, 342)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 35)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPreferences
        '
        Me.btnPreferences.Location = New System.Drawing.Point(75, 184)
        Me.btnPreferences.Name = "btnPreferences"
        Me.btnPreferences.Size = New System.Drawing.Size(150, 31)
        Me.btnPreferences.TabIndex = 10
        Me.btnPreferences.Text = "Preferences"
        Me.btnPreferences.UseVisualStyleBackColor = True
        '
        'lblAlertsAdmin
        '
        Me.lblAlertsAdmin.Location = New System.Drawing.Point(242, 131)
        Me.lblAlertsAdmin.Name = "lblAlertsAdmin"
        Me.lblAlertsAdmin.Size = New System.Drawing.Size(512, 31)
        Me.lblAlertsAdmin.TabIndex = 11
        Me.lblAlertsAdmin.Text = "Configure the alerts you receive for events such as item ending soon and outbid."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(242, 246)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(512, 31)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "In case you missed this on first running DalriRa. Here you can download Cat" & _
            "egories and Item Specifics."
        '
        'btnInitialSetup
        '
        Me.btnInitialSetup.Location = New System.Drawing.Point(75, 246)
        Me.btnInitialSetup.Name = "btnInitialSetup"
        Me.btnInitialSetup.Size = New System.Drawing.Size(150, 28)
        Me.btnInitialSetup.TabIndex = 12
        Me.btnInitialSetup.Text = "Initial Setup"
        Me.btnInitialSetup.UseVisualStyleBackColor = True
        '
        'lblTemplates
        '
        Me.lblTemplates.Location = New System.Drawing.Point(242, 70)
        Me.lblTemplates.Name = "lblTemplates"
        Me.lblTemplates.Size = New System.Drawing.Size(512, 31)
        Me.lblTemplates.TabIndex = 15
        Me.lblTemplates.Text = "Retrieve all the templates which have been added or modified since the last retri" & _
            "eve."
        '
        'btnUpdateTemplates
        '
        Me.btnUpdateTemplates.Location = New System.Drawing.Point(75, 62)
        Me.btnUpdateTemplates.Name = "btnUpdateTemplates"
        Me.btnUpdateTemplates.Size = New System.Drawing.Size(150, 28)
        Me.btnUpdateTemplates.TabIndex = 14
        Me.btnUpdateTemplates.Text = "Update Templates"
        Me.btnUpdateTemplates.UseVisualStyleBackColor = True
        '
        'btnLogAlert
        '
        Me.btnLogAlert.Location = New System.Drawing.Point(75, 349)
        Me.btnLogAlert.Name = "btnLogAlert"
        Me.btnLogAlert.Size = New System.Drawing.Size(150, 28)
        Me.btnLogAlert.TabIndex = 16
        Me.btnLogAlert.Text = "Log an Alert"
        Me.btnLogAlert.UseVisualStyleBackColor = True
        '
        'lblLogAlert
        '
        Me.lblLogAlert.Location = New System.Drawing.Point(242, 349)
        Me.lblLogAlert.Name = "lblLogAlert"
        Me.lblLogAlert.Size = New System.Drawing.Size(412, 40)
        Me.lblLogAlert.TabIndex = 17
        Me.lblLogAlert.Text = resources.GetString("lblLogAlert.Text")
        '
        'frmAdmin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(806, 398)
        Me.Controls.Add(Me.lblLogAlert)
        Me.Controls.Add(Me.btnLogAlert)
        Me.Controls.Add(Me.lblTemplates)
        Me.Controls.Add(Me.btnUpdateTemplates)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnInitialSetup)
        Me.Controls.Add(Me.lblAlertsAdmin)
        Me.Controls.Add(Me.btnPreferences)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnAlertsAdmin)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAdmin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Administration"
        Me.ResumeLayout(False)

    End Sub
End Class
