<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInitialPreferences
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInitialPreferences))
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPostalReturnAddress = New System.Windows.Forms.TextBox
        Me.lblAdditionalInfo = New System.Windows.Forms.Label
        Me.lblReturnsAddressDetails = New System.Windows.Forms.Label
        Me.lblPaypalAddressInfo = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPayPalAddress = New System.Windows.Forms.TextBox
        Me.lblPayPalLink = New System.Windows.Forms.LinkLabel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnMorePreferences = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtItemLocation = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(23, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 85
        Me.Label3.Text = "Postal Return Address"
        '
        'txtPostalReturnAddress
        '
        Me.txtPostalReturnAddress.Location = New System.Drawing.Point(141, 92)
        Me.txtPostalReturnAddress.Name = "txtPostalReturnAddress"
        Me.txtPostalReturnAddress.Size = New System.Drawing.Size(260, 20)
        Me.txtPostalReturnAddress.TabIndex = 0
        '
        'lblAdditionalInfo
        '
        Me.lblAdditionalInfo.Location = New System.Drawing.Point(23, 21)
        Me.lblAdditionalInfo.Name = "lblAdditionalInfo"
        Me.lblAdditionalInfo.Size = New System.Drawing.Size(652, 40)
        Me.lblAdditionalInfo.TabIndex = 86
        Me.lblAdditionalInfo.Text = "Please fill in the information below"
        '
        'lblReturnsAddressDetails
        '
        Me.lblReturnsAddressDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnsAddressDetails.Location = New System.Drawing.Point(407, 83)
        Me.lblReturnsAddressDetails.Name = "lblReturnsAddressDetails"
        Me.lblReturnsAddressDetails.Size = New System.Drawing.Size(370, 39)
        Me.lblReturnsAddressDetails.TabIndex = 87
        Me.lblReturnsAddressDetails.Text = "The returns address to be used on labels. For example : Blair, 10, SW1A 2AJ. It i" & _
            "s a good idea to keep this short and in this form since more information is prin" & _
            "ted on the same line."
        '
        'lblPaypalAddressInfo
        '
        Me.lblPaypalAddressInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaypalAddressInfo.Location = New System.Drawing.Point(407, 197)
        Me.lblPaypalAddressInfo.Name = "lblPaypalAddressInfo"
        Me.lblPaypalAddressInfo.Size = New System.Drawing.Size(370, 39)
        Me.lblPaypalAddressInfo.TabIndex = 90
        Me.lblPaypalAddressInfo.Text = "PayPal is a great way to pay for Auction purchases and to receive payment. You mu" & _
            "st specify your PayPal email address to use this as a payment option in your lis" & _
            "tings."
        Me.lblPaypalAddressInfo.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(23, 209)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "PayPal Email Address"
        Me.Label2.Visible = False
        '
        'txtPayPalAddress
        '
        Me.txtPayPalAddress.Location = New System.Drawing.Point(141, 206)
        Me.txtPayPalAddress.Name = "txtPayPalAddress"
        Me.txtPayPalAddress.Size = New System.Drawing.Size(260, 20)
        Me.txtPayPalAddress.TabIndex = 2
        Me.txtPayPalAddress.Visible = False
        '
        'lblPayPalLink
        '
        Me.lblPayPalLink.AutoSize = True
        Me.lblPayPalLink.Location = New System.Drawing.Point(138, 229)
        Me.lblPayPalLink.Name = "lblPayPalLink"
        Me.lblPayPalLink.Size = New System.Drawing.Size(201, 13)
        Me.lblPayPalLink.TabIndex = 91
        Me.lblPayPalLink.TabStop = True
        Me.lblPayPalLink.Text = "Not Yet a member of PayPal ? Click Here"
        Me.lblPayPalLink.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(695, 330)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(82, 33)
        Me.btnOK.TabIndex = 92
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(556, 330)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(82, 33)
        Me.btnCancel.TabIndex = 93
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnMorePreferences
        '
        Me.btnMorePreferences.Location = New System.Drawing.Point(141, 282)
        Me.btnMorePreferences.Name = "btnMorePreferences"
        Me.btnMorePreferences.Size = New System.Drawing.Size(259, 23)
        Me.btnMorePreferences.TabIndex = 94
        Me.btnMorePreferences.Text = "Click here to fill in more preferences"
        Me.btnMorePreferences.UseVisualStyleBackColor = True
        Me.btnMorePreferences.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(407, 138)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(370, 59)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(23, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 96
        Me.Label4.Text = "Item Location"
        '
        'txtItemLocation
        '
        Me.txtItemLocation.Location = New System.Drawing.Point(141, 147)
        Me.txtItemLocation.Name = "txtItemLocation"
        Me.txtItemLocation.Size = New System.Drawing.Size(260, 20)
        Me.txtItemLocation.TabIndex = 1
        '
        'frmInitialPreferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(799, 375)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtItemLocation)
        Me.Controls.Add(Me.btnMorePreferences)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblPayPalLink)
        Me.Controls.Add(Me.lblPaypalAddressInfo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPayPalAddress)
        Me.Controls.Add(Me.lblReturnsAddressDetails)
        Me.Controls.Add(Me.lblAdditionalInfo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPostalReturnAddress)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInitialPreferences"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Initial Preferences"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPostalReturnAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblAdditionalInfo As System.Windows.Forms.Label
    Friend WithEvents lblReturnsAddressDetails As System.Windows.Forms.Label
    Friend WithEvents lblPaypalAddressInfo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPayPalAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblPayPalLink As System.Windows.Forms.LinkLabel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnMorePreferences As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtItemLocation As System.Windows.Forms.TextBox
End Class
