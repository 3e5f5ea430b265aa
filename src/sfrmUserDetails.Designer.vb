<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sfrmUserDetails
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
        Me.grpAddress = New System.Windows.Forms.GroupBox
        Me.lblAddress1 = New System.Windows.Forms.Label
        Me.lblAddress2 = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.lblZipCode = New System.Windows.Forms.Label
        Me.lblCountry = New System.Windows.Forms.Label
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.txtState = New System.Windows.Forms.TextBox
        Me.txtZipCode = New System.Windows.Forms.TextBox
        Me.txtCountry = New System.Windows.Forms.TextBox
        Me.grpContactInfo = New System.Windows.Forms.GroupBox
        Me.txtTelephone = New System.Windows.Forms.TextBox
        Me.lblTelephone = New System.Windows.Forms.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.lblFax = New System.Windows.Forms.Label
        Me.txtSkype = New System.Windows.Forms.TextBox
        Me.lblSkype = New System.Windows.Forms.Label
        Me.grpAdditionalContactInfo2 = New System.Windows.Forms.GroupBox
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.lblCompanyName = New System.Windows.Forms.Label
        Me.txtChequePayableTo = New System.Windows.Forms.TextBox
        Me.lblChequePayableTo = New System.Windows.Forms.Label
        Me.txtContactName = New System.Windows.Forms.TextBox
        Me.lblContactName = New System.Windows.Forms.Label
        Me.grpEdit = New System.Windows.Forms.GroupBox
        Me.btnEditSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblSkypePassword = New System.Windows.Forms.Label
        Me.txtSkypePassword = New System.Windows.Forms.TextBox
        Me.grpAddress.SuspendLayout()
        Me.grpContactInfo.SuspendLayout()
        Me.grpAdditionalContactInfo2.SuspendLayout()
        Me.grpEdit.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpAddress
        '
        Me.grpAddress.Controls.Add(Me.txtCountry)
        Me.grpAddress.Controls.Add(Me.txtZipCode)
        Me.grpAddress.Controls.Add(Me.txtState)
        Me.grpAddress.Controls.Add(Me.txtCity)
        Me.grpAddress.Controls.Add(Me.txtAddress2)
        Me.grpAddress.Controls.Add(Me.txtAddress1)
        Me.grpAddress.Controls.Add(Me.lblCountry)
        Me.grpAddress.Controls.Add(Me.lblZipCode)
        Me.grpAddress.Controls.Add(Me.lblState)
        Me.grpAddress.Controls.Add(Me.lblCity)
        Me.grpAddress.Controls.Add(Me.lblAddress2)
        Me.grpAddress.Controls.Add(Me.lblAddress1)
        Me.grpAddress.Location = New System.Drawing.Point(5, 1)
        Me.grpAddress.Name = "grpAddress"
        Me.grpAddress.Size = New System.Drawing.Size(396, 172)
        Me.grpAddress.TabIndex = 0
        Me.grpAddress.TabStop = False
        Me.grpAddress.Text = "Address"
        '
        'lblAddress1
        '
        Me.lblAddress1.AutoSize = True
        Me.lblAddress1.Location = New System.Drawing.Point(9, 28)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Size = New System.Drawing.Size(51, 13)
        Me.lblAddress1.TabIndex = 0
        Me.lblAddress1.Text = "Address1"
        '
        'lblAddress2
        '
        Me.lblAddress2.AutoSize = True
        Me.lblAddress2.Location = New System.Drawing.Point(9, 52)
        Me.lblAddress2.Name = "lblAddress2"
        Me.lblAddress2.Size = New System.Drawing.Size(51, 13)
        Me.lblAddress2.TabIndex = 1
        Me.lblAddress2.Text = "Address2"
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(9, 75)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(24, 13)
        Me.lblCity.TabIndex = 2
        Me.lblCity.Text = "City"
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(9, 98)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(32, 13)
        Me.lblState.TabIndex = 3
        Me.lblState.Text = "State"
        '
        'lblZipCode
        '
        Me.lblZipCode.AutoSize = True
        Me.lblZipCode.Location = New System.Drawing.Point(9, 121)
        Me.lblZipCode.Name = "lblZipCode"
        Me.lblZipCode.Size = New System.Drawing.Size(50, 13)
        Me.lblZipCode.TabIndex = 4
        Me.lblZipCode.Text = "Zip Code"
        '
        'lblCountry
        '
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Location = New System.Drawing.Point(9, 145)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(43, 13)
        Me.lblCountry.TabIndex = 5
        Me.lblCountry.Text = "Country"
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(120, 25)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(259, 20)
        Me.txtAddress1.TabIndex = 6
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(120, 49)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(259, 20)
        Me.txtAddress2.TabIndex = 7
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(120, 72)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(160, 20)
        Me.txtCity.TabIndex = 8
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(120, 95)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(160, 20)
        Me.txtState.TabIndex = 9
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(120, 118)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(115, 20)
        Me.txtZipCode.TabIndex = 10
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(120, 142)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(160, 20)
        Me.txtCountry.TabIndex = 11
        '
        'grpContactInfo
        '
        Me.grpContactInfo.Controls.Add(Me.txtSkypePassword)
        Me.grpContactInfo.Controls.Add(Me.lblSkypePassword)
        Me.grpContactInfo.Controls.Add(Me.txtSkype)
        Me.grpContactInfo.Controls.Add(Me.lblSkype)
        Me.grpContactInfo.Controls.Add(Me.txtFax)
        Me.grpContactInfo.Controls.Add(Me.lblFax)
        Me.grpContactInfo.Controls.Add(Me.txtTelephone)
        Me.grpContactInfo.Controls.Add(Me.lblTelephone)
        Me.grpContactInfo.Location = New System.Drawing.Point(5, 179)
        Me.grpContactInfo.Name = "grpContactInfo"
        Me.grpContactInfo.Size = New System.Drawing.Size(396, 126)
        Me.grpContactInfo.TabIndex = 1
        Me.grpContactInfo.TabStop = False
        Me.grpContactInfo.Text = "Contact Info"
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(120, 24)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(223, 20)
        Me.txtTelephone.TabIndex = 13
        '
        'lblTelephone
        '
        Me.lblTelephone.AutoSize = True
        Me.lblTelephone.Location = New System.Drawing.Point(9, 27)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(58, 13)
        Me.lblTelephone.TabIndex = 12
        Me.lblTelephone.Text = "Telephone"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(120, 48)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(223, 20)
        Me.txtFax.TabIndex = 15
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(9, 51)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(24, 13)
        Me.lblFax.TabIndex = 14
        Me.lblFax.Text = "Fax"
        '
        'txtSkype
        '
        Me.txtSkype.Location = New System.Drawing.Point(120, 72)
        Me.txtSkype.Name = "txtSkype"
        Me.txtSkype.Size = New System.Drawing.Size(223, 20)
        Me.txtSkype.TabIndex = 17
        '
        'lblSkype
        '
        Me.lblSkype.AutoSize = True
        Me.lblSkype.Location = New System.Drawing.Point(9, 75)
        Me.lblSkype.Name = "lblSkype"
        Me.lblSkype.Size = New System.Drawing.Size(37, 13)
        Me.lblSkype.TabIndex = 16
        Me.lblSkype.Text = "Skype"
        '
        'grpAdditionalContactInfo2
        '
        Me.grpAdditionalContactInfo2.Controls.Add(Me.txtCompanyName)
        Me.grpAdditionalContactInfo2.Controls.Add(Me.lblCompanyName)
        Me.grpAdditionalContactInfo2.Controls.Add(Me.txtChequePayableTo)
        Me.grpAdditionalContactInfo2.Controls.Add(Me.lblChequePayableTo)
        Me.grpAdditionalContactInfo2.Controls.Add(Me.txtContactName)
        Me.grpAdditionalContactInfo2.Controls.Add(Me.lblContactName)
        Me.grpAdditionalContactInfo2.Location = New System.Drawing.Point(5, 311)
        Me.grpAdditionalContactInfo2.Name = "grpAdditionalContactInfo2"
        Me.grpAdditionalContactInfo2.Size = New System.Drawing.Size(271, 108)
        Me.grpAdditionalContactInfo2.TabIndex = 20
        Me.grpAdditionalContactInfo2.TabStop = False
        Me.grpAdditionalContactInfo2.Text = "Additional Contact Info"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(120, 72)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(141, 20)
        Me.txtCompanyName.TabIndex = 17
        '
        'lblCompanyName
        '
        Me.lblCompanyName.AutoSize = True
        Me.lblCompanyName.Location = New System.Drawing.Point(9, 75)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(82, 13)
        Me.lblCompanyName.TabIndex = 16
        Me.lblCompanyName.Text = "Company Name"
        '
        'txtChequePayableTo
        '
        Me.txtChequePayableTo.Location = New System.Drawing.Point(120, 48)
        Me.txtChequePayableTo.Name = "txtChequePayableTo"
        Me.txtChequePayableTo.Size = New System.Drawing.Size(141, 20)
        Me.txtChequePayableTo.TabIndex = 15
        '
        'lblChequePayableTo
        '
        Me.lblChequePayableTo.AutoSize = True
        Me.lblChequePayableTo.Location = New System.Drawing.Point(9, 51)
        Me.lblChequePayableTo.Name = "lblChequePayableTo"
        Me.lblChequePayableTo.Size = New System.Drawing.Size(97, 13)
        Me.lblChequePayableTo.TabIndex = 14
        Me.lblChequePayableTo.Text = "Cheque Payable to"
        '
        'txtContactName
        '
        Me.txtContactName.Location = New System.Drawing.Point(120, 24)
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.Size = New System.Drawing.Size(141, 20)
        Me.txtContactName.TabIndex = 13
        '
        'lblContactName
        '
        Me.lblContactName.AutoSize = True
        Me.lblContactName.Location = New System.Drawing.Point(9, 27)
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Size = New System.Drawing.Size(75, 13)
        Me.lblContactName.TabIndex = 12
        Me.lblContactName.Text = "Contact Name"
        '
        'grpEdit
        '
        Me.grpEdit.Controls.Add(Me.btnCancel)
        Me.grpEdit.Controls.Add(Me.btnEditSave)
        Me.grpEdit.Location = New System.Drawing.Point(282, 311)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(119, 108)
        Me.grpEdit.TabIndex = 21
        Me.grpEdit.TabStop = False
        Me.grpEdit.Text = "Edit"
        '
        'btnEditSave
        '
        Me.btnEditSave.Location = New System.Drawing.Point(20, 27)
        Me.btnEditSave.Name = "btnEditSave"
        Me.btnEditSave.Size = New System.Drawing.Size(76, 25)
        Me.btnEditSave.TabIndex = 0
        Me.btnEditSave.Text = "Edit"
        Me.btnEditSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(20, 69)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 25)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblSkypePassword
        '
        Me.lblSkypePassword.AutoSize = True
        Me.lblSkypePassword.Location = New System.Drawing.Point(9, 100)
        Me.lblSkypePassword.Name = "lblSkypePassword"
        Me.lblSkypePassword.Size = New System.Drawing.Size(86, 13)
        Me.lblSkypePassword.TabIndex = 18
        Me.lblSkypePassword.Text = "Skype Password"
        '
        'txtSkypePassword
        '
        Me.txtSkypePassword.Location = New System.Drawing.Point(120, 97)
        Me.txtSkypePassword.Name = "txtSkypePassword"
        Me.txtSkypePassword.Size = New System.Drawing.Size(223, 20)
        Me.txtSkypePassword.TabIndex = 19
        '
        'sfrmUserDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(404, 431)
        Me.Controls.Add(Me.grpEdit)
        Me.Controls.Add(Me.grpAdditionalContactInfo2)
        Me.Controls.Add(Me.grpContactInfo)
        Me.Controls.Add(Me.grpAddress)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "sfrmUserDetails"
        Me.Text = "sfrmUserDetails"
        Me.grpAddress.ResumeLayout(False)
        Me.grpAddress.PerformLayout()
        Me.grpContactInfo.ResumeLayout(False)
        Me.grpContactInfo.PerformLayout()
        Me.grpAdditionalContactInfo2.ResumeLayout(False)
        Me.grpAdditionalContactInfo2.PerformLayout()
        Me.grpEdit.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpAddress As System.Windows.Forms.GroupBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblAddress2 As System.Windows.Forms.Label
    Friend WithEvents lblAddress1 As System.Windows.Forms.Label
    Friend WithEvents lblZipCode As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents grpContactInfo As System.Windows.Forms.GroupBox
    Friend WithEvents txtTelephone As System.Windows.Forms.TextBox
    Friend WithEvents lblTelephone As System.Windows.Forms.Label
    Friend WithEvents txtSkype As System.Windows.Forms.TextBox
    Friend WithEvents lblSkype As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents grpAdditionalContactInfo2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents txtChequePayableTo As System.Windows.Forms.TextBox
    Friend WithEvents lblChequePayableTo As System.Windows.Forms.Label
    Friend WithEvents txtContactName As System.Windows.Forms.TextBox
    Friend WithEvents lblContactName As System.Windows.Forms.Label
    Friend WithEvents grpEdit As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnEditSave As System.Windows.Forms.Button
    Friend WithEvents txtSkypePassword As System.Windows.Forms.TextBox
    Friend WithEvents lblSkypePassword As System.Windows.Forms.Label
End Class
