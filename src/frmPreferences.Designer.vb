<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreferences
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

    Friend WithEvents chkPaypal As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkPostalorder As System.Windows.Forms.CheckBox
    Friend WithEvents chkPersonalCheque As System.Windows.Forms.CheckBox
    Friend WithEvents chkOther As System.Windows.Forms.CheckBox
    Friend WithEvents chkCreditCards As System.Windows.Forms.CheckBox
    Friend WithEvents chkEscrow As System.Windows.Forms.CheckBox
    Friend WithEvents txtPaymentInstructions As System.Windows.Forms.TextBox
    Friend WithEvents txtReturnsPolicy As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPostalReturnAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtItemLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblPayPalLink As System.Windows.Forms.LinkLabel
    Friend WithEvents txtPayPalemail As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPreferenceName As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddNew As System.Windows.Forms.Button
    Friend WithEvents lblAddNew As System.Windows.Forms.Label
    Friend WithEvents txtAddNew As System.Windows.Forms.TextBox
    Friend WithEvents btnCancelPref As System.Windows.Forms.Button
    Friend WithEvents btnAddPref As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents chkWatermarkImages As System.Windows.Forms.CheckBox
    Friend WithEvents CtlShipToLocations As DalriRa.ctlShipToLocations
    Friend WithEvents lblOriginatingPostcode As System.Windows.Forms.Label
    Friend WithEvents txtOriginatingPostcode As System.Windows.Forms.TextBox
    Friend WithEvents lblOriginatingPostcodeExplanation As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cboRefundType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboDispatchTimeMax As System.Windows.Forms.ComboBox
    Friend WithEvents cboReturnPostageBy As System.Windows.Forms.ComboBox
    Friend WithEvents cboReturnsAccepted As System.Windows.Forms.ComboBox
    Friend WithEvents cboRefundWithin As System.Windows.Forms.ComboBox
    Friend WithEvents chkMoneyXferAtCheckout As System.Windows.Forms.CheckBox
    Friend WithEvents chkBrightWatermark As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkEscrow = New System.Windows.Forms.CheckBox
        Me.chkCreditCards = New System.Windows.Forms.CheckBox
        Me.chkOther = New System.Windows.Forms.CheckBox
        Me.chkPersonalCheque = New System.Windows.Forms.CheckBox
        Me.chkPostalorder = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkPaypal = New System.Windows.Forms.CheckBox
        Me.txtPaymentInstructions = New System.Windows.Forms.TextBox
        Me.txtReturnsPolicy = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblAddNew = New System.Windows.Forms.Label
        Me.txtAddNew = New System.Windows.Forms.TextBox
        Me.btnCancelPref = New System.Windows.Forms.Button
        Me.btnAddPref = New System.Windows.Forms.Button
        Me.btnAddNew = New System.Windows.Forms.Button
        Me.cmbPreferenceName = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkWatermarkImages = New System.Windows.Forms.CheckBox
        Me.txtPayPalemail = New System.Windows.Forms.ComboBox
        Me.lblPayPalLink = New System.Windows.Forms.LinkLabel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.lblOriginatingPostcodeExplanation = New System.Windows.Forms.Label
        Me.lblOriginatingPostcode = New System.Windows.Forms.Label
        Me.txtOriginatingPostcode = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtItemLocation = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPostalReturnAddress = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.cboDispatchTimeMax = New System.Windows.Forms.ComboBox
        Me.cboReturnPostageBy = New System.Windows.Forms.ComboBox
        Me.cboReturnsAccepted = New System.Windows.Forms.ComboBox
        Me.cboRefundWithin = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboRefundType = New System.Windows.Forms.ComboBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.CtlShipToLocations = New DalriRa.ctlShipToLocations
        Me.chkBrightWatermark = New System.Windows.Forms.CheckBox
        Me.chkMoneyXferAtCheckout = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkEscrow
        '
        Me.chkEscrow.BackColor = System.Drawing.Color.Transparent
        Me.chkEscrow.Location = New System.Drawing.Point(13, 150)
        Me.chkEscrow.Name = "chkEscrow"
        Me.chkEscrow.Size = New System.Drawing.Size(174, 20)
        Me.chkEscrow.TabIndex = 7
        Me.chkEscrow.Text = "Escrow"
        Me.chkEscrow.UseVisualStyleBackColor = False
        '
        'chkCreditCards
        '
        Me.chkCreditCards.BackColor = System.Drawing.Color.Transparent
        Me.chkCreditCards.Location = New System.Drawing.Point(13, 132)
        Me.chkCreditCards.Name = "chkCreditCards"
        Me.chkCreditCards.Size = New System.Drawing.Size(174, 20)
        Me.chkCreditCards.TabIndex = 6
        Me.chkCreditCards.Text = "Credit Cards"
        Me.chkCreditCards.UseVisualStyleBackColor = False
        '
        'chkOther
        '
        Me.chkOther.BackColor = System.Drawing.Color.Transparent
        Me.chkOther.Location = New System.Drawing.Point(13, 114)
        Me.chkOther.Name = "chkOther"
        Me.chkOther.Size = New System.Drawing.Size(174, 20)
        Me.chkOther.TabIndex = 5
        Me.chkOther.Text = "Other / See Item Description"
        Me.chkOther.UseVisualStyleBackColor = False
        '
        'chkPersonalCheque
        '
        Me.chkPersonalCheque.BackColor = System.Drawing.Color.Transparent
        Me.chkPersonalCheque.Location = New System.Drawing.Point(13, 96)
        Me.chkPersonalCheque.Name = "chkPersonalCheque"
        Me.chkPersonalCheque.Size = New System.Drawing.Size(174, 20)
        Me.chkPersonalCheque.TabIndex = 4
        Me.chkPersonalCheque.Text = "Personal Cheque"
        Me.chkPersonalCheque.UseVisualStyleBackColor = False
        '
        'chkPostalorder
        '
        Me.chkPostalorder.BackColor = System.Drawing.Color.Transparent
        Me.chkPostalorder.Location = New System.Drawing.Point(13, 79)
        Me.chkPostalorder.Name = "chkPostalorder"
        Me.chkPostalorder.Size = New System.Drawing.Size(174, 20)
        Me.chkPostalorder.TabIndex = 3
        Me.chkPostalorder.Text = "Postal Order / Banker's Draft"
        Me.chkPostalorder.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(14, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Paypal Email Address :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkPaypal
        '
        Me.chkPaypal.BackColor = System.Drawing.Color.Transparent
        Me.chkPaypal.Location = New System.Drawing.Point(13, 24)
        Me.chkPaypal.Name = "chkPaypal"
        Me.chkPaypal.Size = New System.Drawing.Size(66, 20)
        Me.chkPaypal.TabIndex = 0
        Me.chkPaypal.Text = "Paypal"
        Me.chkPaypal.UseVisualStyleBackColor = False
        '
        'txtPaymentInstructions
        '
        Me.txtPaymentInstructions.Location = New System.Drawing.Point(15, 19)
        Me.txtPaymentInstructions.Multiline = True
        Me.txtPaymentInstructions.Name = "txtPaymentInstructions"
        Me.txtPaymentInstructions.Size = New System.Drawing.Size(300, 118)
        Me.txtPaymentInstructions.TabIndex = 0
        '
        'txtReturnsPolicy
        '
        Me.txtReturnsPolicy.Location = New System.Drawing.Point(6, 19)
        Me.txtReturnsPolicy.Multiline = True
        Me.txtReturnsPolicy.Name = "txtReturnsPolicy"
        Me.txtReturnsPolicy.Size = New System.Drawing.Size(300, 118)
        Me.txtReturnsPolicy.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblAddNew)
        Me.GroupBox1.Controls.Add(Me.txtAddNew)
        Me.GroupBox1.Controls.Add(Me.btnCancelPref)
        Me.GroupBox1.Controls.Add(Me.btnAddPref)
        Me.GroupBox1.Controls.Add(Me.btnAddNew)
        Me.GroupBox1.Controls.Add(Me.cmbPreferenceName)
        Me.GroupBox1.Location = New System.Drawing.Point(9, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(771, 77)
        Me.GroupBox1.TabIndex = 133
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Preference Name"
        '
        'lblAddNew
        '
        Me.lblAddNew.Location = New System.Drawing.Point(413, 20)
        Me.lblAddNew.Name = "lblAddNew"
        Me.lblAddNew.Size = New System.Drawing.Size(274, 22)
        Me.lblAddNew.TabIndex = 173
        Me.lblAddNew.Text = "Preference Name to Add"
        Me.lblAddNew.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAddNew.Visible = False
        '
        'txtAddNew
        '
        Me.txtAddNew.Location = New System.Drawing.Point(413, 45)
        Me.txtAddNew.Name = "txtAddNew"
        Me.txtAddNew.Size = New System.Drawing.Size(274, 20)
        Me.txtAddNew.TabIndex = 172
        Me.txtAddNew.Visible = False
        '
        'btnCancelPref
        '
        Me.btnCancelPref.Image = My.Resources.Resources.Cancel_32x32
        Me.btnCancelPref.Location = New System.Drawing.Point(737, 40)
        Me.btnCancelPref.Name = "btnCancelPref"
        Me.btnCancelPref.Size = New System.Drawing.Size(28, 28)
        Me.btnCancelPref.TabIndex = 171
        Me.btnCancelPref.Tag = "1111"
        Me.btnCancelPref.UseVisualStyleBackColor = True
        Me.btnCancelPref.Visible = False
        '
        'btnAddPref
        '
        Me.btnAddPref.Image = My.Resources.Resources.OK_32x32
        Me.btnAddPref.Location = New System.Drawing.Point(703, 40)
        Me.btnAddPref.Name = "btnAddPref"
        Me.btnAddPref.Size = New System.Drawing.Size(28, 28)
        Me.btnAddPref.TabIndex = 170
        Me.btnAddPref.Tag = "1111"
        Me.btnAddPref.UseVisualStyleBackColor = True
        Me.btnAddPref.Visible = False
        '
        'btnAddNew
        '
        Me.btnAddNew.Location = New System.Drawing.Point(413, 20)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(112, 28)
        Me.btnAddNew.TabIndex = 1
        Me.btnAddNew.Text = "Add New"
        Me.btnAddNew.UseVisualStyleBackColor = True
        '
        'cmbPreferenceName
        '
        Me.cmbPreferenceName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPreferenceName.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPreferenceName.FormattingEnabled = True
        Me.cmbPreferenceName.Location = New System.Drawing.Point(31, 19)
        Me.cmbPreferenceName.Name = "cmbPreferenceName"
        Me.cmbPreferenceName.Size = New System.Drawing.Size(370, 33)
        Me.cmbPreferenceName.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CtlShipToLocations)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 95)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(444, 178)
        Me.GroupBox2.TabIndex = 134
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Post to Locations"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkMoneyXferAtCheckout)
        Me.GroupBox3.Controls.Add(Me.chkBrightWatermark)
        Me.GroupBox3.Controls.Add(Me.chkWatermarkImages)
        Me.GroupBox3.Controls.Add(Me.txtPayPalemail)
        Me.GroupBox3.Controls.Add(Me.lblPayPalLink)
        Me.GroupBox3.Controls.Add(Me.chkEscrow)
        Me.GroupBox3.Controls.Add(Me.chkPaypal)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.chkCreditCards)
        Me.GroupBox3.Controls.Add(Me.chkPostalorder)
        Me.GroupBox3.Controls.Add(Me.chkPersonalCheque)
        Me.GroupBox3.Controls.Add(Me.chkOther)
        Me.GroupBox3.Location = New System.Drawing.Point(459, 79)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(329, 173)
        Me.GroupBox3.TabIndex = 135
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Payments Accepted"
        '
        'chkWatermarkImages
        '
        Me.chkWatermarkImages.AutoSize = True
        Me.chkWatermarkImages.Location = New System.Drawing.Point(200, 126)
        Me.chkWatermarkImages.Name = "chkWatermarkImages"
        Me.chkWatermarkImages.Size = New System.Drawing.Size(115, 17)
        Me.chkWatermarkImages.TabIndex = 0
        Me.chkWatermarkImages.Text = "Watermark Images"
        Me.chkWatermarkImages.UseVisualStyleBackColor = True
        '
        'txtPayPalemail
        '
        Me.txtPayPalemail.FormattingEnabled = True
        Me.txtPayPalemail.Location = New System.Drawing.Point(142, 44)
        Me.txtPayPalemail.Name = "txtPayPalemail"
        Me.txtPayPalemail.Size = New System.Drawing.Size(179, 21)
        Me.txtPayPalemail.TabIndex = 93
        '
        'lblPayPalLink
        '
        Me.lblPayPalLink.AutoSize = True
        Me.lblPayPalLink.Location = New System.Drawing.Point(127, 24)
        Me.lblPayPalLink.Name = "lblPayPalLink"
        Me.lblPayPalLink.Size = New System.Drawing.Size(201, 13)
        Me.lblPayPalLink.TabIndex = 92
        Me.lblPayPalLink.TabStop = True
        Me.lblPayPalLink.Text = "Not Yet a member of PayPal ? Click Here"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtPaymentInstructions)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 419)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(322, 143)
        Me.GroupBox4.TabIndex = 136
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Payment Instructions"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtReturnsPolicy)
        Me.GroupBox5.Location = New System.Drawing.Point(335, 419)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(311, 143)
        Me.GroupBox5.TabIndex = 137
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Returns Policy"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lblOriginatingPostcodeExplanation)
        Me.GroupBox6.Controls.Add(Me.lblOriginatingPostcode)
        Me.GroupBox6.Controls.Add(Me.txtOriginatingPostcode)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.txtItemLocation)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.txtPostalReturnAddress)
        Me.GroupBox6.Location = New System.Drawing.Point(9, 279)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(444, 134)
        Me.GroupBox6.TabIndex = 138
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Additional Information"
        '
        'lblOriginatingPostcodeExplanation
        '
        Me.lblOriginatingPostcodeExplanation.ForeColor = System.Drawing.Color.Red
        Me.lblOriginatingPostcodeExplanation.Location = New System.Drawing.Point(144, 103)
        Me.lblOriginatingPostcodeExplanation.Name = "lblOriginatingPostcodeExplanation"
        Me.lblOriginatingPostcodeExplanation.Size = New System.Drawing.Size(258, 30)
        Me.lblOriginatingPostcodeExplanation.TabIndex = 101
        Me.lblOriginatingPostcodeExplanation.Text = "The postal code for the originator of packages. This is used only for calculated shipping."
        '
        'lblOriginatingPostcode
        '
        Me.lblOriginatingPostcode.Location = New System.Drawing.Point(25, 83)
        Me.lblOriginatingPostcode.Name = "lblOriginatingPostcode"
        Me.lblOriginatingPostcode.Size = New System.Drawing.Size(112, 16)
        Me.lblOriginatingPostcode.TabIndex = 100
        Me.lblOriginatingPostcode.Text = "Originating Postcode"
        '
        'txtOriginatingPostcode
        '
        Me.txtOriginatingPostcode.Location = New System.Drawing.Point(143, 80)
        Me.txtOriginatingPostcode.Name = "txtOriginatingPostcode"
        Me.txtOriginatingPostcode.Size = New System.Drawing.Size(260, 20)
        Me.txtOriginatingPostcode.TabIndex = 99
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(25, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 98
        Me.Label4.Text = "Item Location"
        '
        'txtItemLocation
        '
        Me.txtItemLocation.Location = New System.Drawing.Point(143, 54)
        Me.txtItemLocation.Name = "txtItemLocation"
        Me.txtItemLocation.Size = New System.Drawing.Size(260, 20)
        Me.txtItemLocation.TabIndex = 97
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(25, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 87
        Me.Label3.Text = "Postal Return Address"
        '
        'txtPostalReturnAddress
        '
        Me.txtPostalReturnAddress.Location = New System.Drawing.Point(143, 28)
        Me.txtPostalReturnAddress.Name = "txtPostalReturnAddress"
        Me.txtPostalReturnAddress.Size = New System.Drawing.Size(260, 20)
        Me.txtPostalReturnAddress.TabIndex = 86
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cboDispatchTimeMax)
        Me.GroupBox7.Controls.Add(Me.cboReturnPostageBy)
        Me.GroupBox7.Controls.Add(Me.cboReturnsAccepted)
        Me.GroupBox7.Controls.Add(Me.cboRefundWithin)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.cboRefundType)
        Me.GroupBox7.Location = New System.Drawing.Point(459, 258)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(328, 155)
        Me.GroupBox7.TabIndex = 139
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Returns Policy"
        '
        'cboDispatchTimeMax
        '
        Me.cboDispatchTimeMax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDispatchTimeMax.FormattingEnabled = True
        Me.cboDispatchTimeMax.Location = New System.Drawing.Point(139, 120)
        Me.cboDispatchTimeMax.Name = "cboDispatchTimeMax"
        Me.cboDispatchTimeMax.Size = New System.Drawing.Size(121, 21)
        Me.cboDispatchTimeMax.TabIndex = 9
        '
        'cboReturnPostageBy
        '
        Me.cboReturnPostageBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReturnPostageBy.FormattingEnabled = True
        Me.cboReturnPostageBy.Location = New System.Drawing.Point(139, 93)
        Me.cboReturnPostageBy.Name = "cboReturnPostageBy"
        Me.cboReturnPostageBy.Size = New System.Drawing.Size(121, 21)
        Me.cboReturnPostageBy.TabIndex = 8
        '
        'cboReturnsAccepted
        '
        Me.cboReturnsAccepted.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReturnsAccepted.FormattingEnabled = True
        Me.cboReturnsAccepted.Location = New System.Drawing.Point(139, 13)
        Me.cboReturnsAccepted.Name = "cboReturnsAccepted"
        Me.cboReturnsAccepted.Size = New System.Drawing.Size(121, 21)
        Me.cboReturnsAccepted.TabIndex = 7
        '
        'cboRefundWithin
        '
        Me.cboRefundWithin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRefundWithin.FormattingEnabled = True
        Me.cboRefundWithin.Location = New System.Drawing.Point(139, 66)
        Me.cboRefundWithin.Name = "cboRefundWithin"
        Me.cboRefundWithin.Size = New System.Drawing.Size(121, 21)
        Me.cboRefundWithin.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 124)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Max Dispatch Time"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Return Postage Paid by"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Returns Accepted"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Return Within"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Refund Type"
        '
        'cboRefundType
        '
        Me.cboRefundType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRefundType.FormattingEnabled = True
        Me.cboRefundType.Location = New System.Drawing.Point(139, 40)
        Me.cboRefundType.Name = "cboRefundType"
        Me.cboRefundType.Size = New System.Drawing.Size(121, 21)
        Me.cboRefundType.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(679, 508)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(95, 46)
        Me.btnOK.TabIndex = 140
        Me.btnOK.Text = "Save and Exit"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(679, 438)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 46)
        Me.btnCancel.TabIndex = 141
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'CtlShipToLocations
        '
        Me.CtlShipToLocations.Location = New System.Drawing.Point(15, 14)
        Me.CtlShipToLocations.Name = "CtlShipToLocations"
        Me.CtlShipToLocations.p_SiteId = 2
        Me.CtlShipToLocations.Size = New System.Drawing.Size(424, 159)
        Me.CtlShipToLocations.TabIndex = 0
        '
        'chkBrightWatermark
        '
        Me.chkBrightWatermark.AutoSize = True
        Me.chkBrightWatermark.Location = New System.Drawing.Point(220, 146)
        Me.chkBrightWatermark.Name = "chkBrightWatermark"
        Me.chkBrightWatermark.Size = New System.Drawing.Size(76, 17)
        Me.chkBrightWatermark.TabIndex = 94
        Me.chkBrightWatermark.Text = "Bright Red"
        Me.chkBrightWatermark.UseVisualStyleBackColor = True
        '
        'chkMoneyXferAtCheckout
        '
        Me.chkMoneyXferAtCheckout.BackColor = System.Drawing.Color.Transparent
        Me.chkMoneyXferAtCheckout.Location = New System.Drawing.Point(13, 61)
        Me.chkMoneyXferAtCheckout.Name = "chkMoneyXferAtCheckout"
        Me.chkMoneyXferAtCheckout.Size = New System.Drawing.Size(99, 20)
        Me.chkMoneyXferAtCheckout.TabIndex = 95
        Me.chkMoneyXferAtCheckout.Text = "Bank Xfer"
        Me.chkMoneyXferAtCheckout.UseVisualStyleBackColor = False
        '
        'frmPreferences
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmPreferences"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preferences"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
