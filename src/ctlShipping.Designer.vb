Partial Class ctlShipping
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblPackageType = New System.Windows.Forms.Label
        Me.chkShippingIrregular = New System.Windows.Forms.CheckBox
        Me.txtHandlingCost = New System.Windows.Forms.TextBox
        Me.lblPackageHandlingCost = New System.Windows.Forms.Label
        Me.lblOzs = New System.Windows.Forms.Label
        Me.txtWeightMinor = New System.Windows.Forms.TextBox
        Me.lblLbs = New System.Windows.Forms.Label
        Me.txtWeightMajor = New System.Windows.Forms.TextBox
        Me.lblWeightMajor = New System.Windows.Forms.Label
        Me.txtDepth = New System.Windows.Forms.TextBox
        Me.lblDepth = New System.Windows.Forms.Label
        Me.txtLength = New System.Windows.Forms.TextBox
        Me.lblLength = New System.Windows.Forms.Label
        Me.txtWidth = New System.Windows.Forms.TextBox
        Me.lblPackageWidth = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblShippingService1 = New System.Windows.Forms.Label
        Me.cboShipping3 = New System.Windows.Forms.ComboBox
        Me.cboShipping2 = New System.Windows.Forms.ComboBox
        Me.cboShipping1 = New System.Windows.Forms.ComboBox
        Me.txtShippingCost2 = New System.Windows.Forms.TextBox
        Me.txtShippingCost3 = New System.Windows.Forms.TextBox
        Me.txtShippingCost1 = New System.Windows.Forms.TextBox
        Me.Tabs = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.pnlInternational = New System.Windows.Forms.Panel
        Me.chkInternational = New System.Windows.Forms.CheckBox
        Me.txtIntInsOptions = New System.Windows.Forms.TextBox
        Me.txtIntShipCost3 = New System.Windows.Forms.TextBox
        Me.txtIntShipCost1 = New System.Windows.Forms.TextBox
        Me.txtIntShipCost2 = New System.Windows.Forms.TextBox
        Me.txtIntShip3 = New System.Windows.Forms.TextBox
        Me.txtIntInsOptionsCost = New System.Windows.Forms.TextBox
        Me.txtIntShip2 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtIntShip1 = New System.Windows.Forms.TextBox
        Me.pnlDomestic = New System.Windows.Forms.Panel
        Me.txtInsOptionsCost = New System.Windows.Forms.TextBox
        Me.txtShipCost3 = New System.Windows.Forms.TextBox
        Me.txtInsOptions = New System.Windows.Forms.TextBox
        Me.txtShipCost1 = New System.Windows.Forms.TextBox
        Me.txtShipCost2 = New System.Windows.Forms.TextBox
        Me.chkDomestic = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtShip1 = New System.Windows.Forms.TextBox
        Me.txtShip2 = New System.Windows.Forms.TextBox
        Me.txtShip3 = New System.Windows.Forms.TextBox
        Me.pnlCalculated = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtCalcPackageType = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.chkCalcShipIrregular = New System.Windows.Forms.CheckBox
        Me.txtCalcHandlingCost = New System.Windows.Forms.TextBox
        Me.txtCalcOzs = New System.Windows.Forms.TextBox
        Me.txtCalcLbs = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtCalcD = New System.Windows.Forms.TextBox
        Me.txtCalcL = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtCalcW = New System.Windows.Forms.TextBox
        Me.chkCalculated = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtAddCost2 = New System.Windows.Forms.TextBox
        Me.txtAddCost1 = New System.Windows.Forms.TextBox
        Me.txtAddCost3 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboInsuranceOptions = New System.Windows.Forms.ComboBox
        Me.txtInsuranceCost1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txtIntAddCost2 = New System.Windows.Forms.TextBox
        Me.txtIntAddCost1 = New System.Windows.Forms.TextBox
        Me.txtIntAddCost3 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboIntLocation3 = New System.Windows.Forms.ComboBox
        Me.cboIntLocation2 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboIntLocation1 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboIntInsuranceOptions = New System.Windows.Forms.ComboBox
        Me.txtIntInsuranceCost1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboIntShipping3 = New System.Windows.Forms.ComboBox
        Me.cboIntShipping2 = New System.Windows.Forms.ComboBox
        Me.cboIntShipping1 = New System.Windows.Forms.ComboBox
        Me.txtIntShippingCost2 = New System.Windows.Forms.TextBox
        Me.txtIntShippingCost3 = New System.Windows.Forms.TextBox
        Me.txtIntShippingCost1 = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.radImperial = New System.Windows.Forms.RadioButton
        Me.radMetric = New System.Windows.Forms.RadioButton
        Me.txtOriginatingPostcode = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cboPackageType = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Tabs.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlInternational.SuspendLayout()
        Me.pnlDomestic.SuspendLayout()
        Me.pnlCalculated.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPackageType
        '
        Me.lblPackageType.Location = New System.Drawing.Point(238, 53)
        Me.lblPackageType.Name = "lblPackageType"
        Me.lblPackageType.Size = New System.Drawing.Size(90, 16)
        Me.lblPackageType.TabIndex = 15
        Me.lblPackageType.Tag = "1111"
        Me.lblPackageType.Text = "Package Type"
        Me.lblPackageType.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkShippingIrregular
        '
        Me.chkShippingIrregular.AutoSize = true
        Me.chkShippingIrregular.Location = New System.Drawing.Point(116, 74)
        Me.chkShippingIrregular.Name = "chkShippingIrregular"
        Me.chkShippingIrregular.Size = New System.Drawing.Size(108, 17)
        Me.chkShippingIrregular.TabIndex = 13
        Me.chkShippingIrregular.Tag = "1111"
        Me.chkShippingIrregular.Text = "Shipping Irregular"
        Me.chkShippingIrregular.UseVisualStyleBackColor = false
        '
        'txtHandlingCost
        '
        Me.txtHandlingCost.Location = New System.Drawing.Point(14, 72)
        Me.txtHandlingCost.Name = "txtHandlingCost"
        Me.txtHandlingCost.Size = New System.Drawing.Size(90, 20)
        Me.txtHandlingCost.TabIndex = 12
        Me.txtHandlingCost.Tag = "1111"
        '
        'lblPackageHandlingCost
        '
        Me.lblPackageHandlingCost.Location = New System.Drawing.Point(14, 53)
        Me.lblPackageHandlingCost.Name = "lblPackageHandlingCost"
        Me.lblPackageHandlingCost.Size = New System.Drawing.Size(90, 17)
        Me.lblPackageHandlingCost.TabIndex = 11
        Me.lblPackageHandlingCost.Tag = "1111"
        Me.lblPackageHandlingCost.Text = "Handling Cost"
        Me.lblPackageHandlingCost.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOzs
        '
        Me.lblOzs.Location = New System.Drawing.Point(412, 34)
        Me.lblOzs.Name = "lblOzs"
        Me.lblOzs.Size = New System.Drawing.Size(40, 12)
        Me.lblOzs.TabIndex = 10
        Me.lblOzs.Tag = "1111"
        Me.lblOzs.Text = "ozs"
        Me.lblOzs.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtWeightMinor
        '
        Me.txtWeightMinor.Location = New System.Drawing.Point(412, 49)
        Me.txtWeightMinor.Name = "txtWeightMinor"
        Me.txtWeightMinor.Size = New System.Drawing.Size(40, 20)
        Me.txtWeightMinor.TabIndex = 9
        Me.txtWeightMinor.Tag = "1111"
        '
        'lblLbs
        '
        Me.lblLbs.Location = New System.Drawing.Point(362, 34)
        Me.lblLbs.Name = "lblLbs"
        Me.lblLbs.Size = New System.Drawing.Size(40, 12)
        Me.lblLbs.TabIndex = 8
        Me.lblLbs.Tag = "1111"
        Me.lblLbs.Text = "lbs"
        Me.lblLbs.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtWeightMajor
        '
        Me.txtWeightMajor.Location = New System.Drawing.Point(362, 49)
        Me.txtWeightMajor.Name = "txtWeightMajor"
        Me.txtWeightMajor.Size = New System.Drawing.Size(40, 20)
        Me.txtWeightMajor.TabIndex = 7
        Me.txtWeightMajor.Tag = "1111"
        '
        'lblWeightMajor
        '
        Me.lblWeightMajor.Location = New System.Drawing.Point(362, 21)
        Me.lblWeightMajor.Name = "lblWeightMajor"
        Me.lblWeightMajor.Size = New System.Drawing.Size(90, 18)
        Me.lblWeightMajor.TabIndex = 6
        Me.lblWeightMajor.Tag = "1111"
        Me.lblWeightMajor.Text = "Weight"
        Me.lblWeightMajor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtDepth
        '
        Me.txtDepth.Location = New System.Drawing.Point(212, 28)
        Me.txtDepth.Name = "txtDepth"
        Me.txtDepth.Size = New System.Drawing.Size(90, 20)
        Me.txtDepth.TabIndex = 5
        Me.txtDepth.Tag = "1111"
        '
        'lblDepth
        '
        Me.lblDepth.Location = New System.Drawing.Point(209, 9)
        Me.lblDepth.Name = "lblDepth"
        Me.lblDepth.Size = New System.Drawing.Size(90, 16)
        Me.lblDepth.TabIndex = 4
        Me.lblDepth.Tag = "1111"
        Me.lblDepth.Text = "Depth (in)"
        Me.lblDepth.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtLength
        '
        Me.txtLength.Location = New System.Drawing.Point(114, 28)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Size = New System.Drawing.Size(90, 20)
        Me.txtLength.TabIndex = 3
        Me.txtLength.Tag = "1111"
        '
        'lblLength
        '
        Me.lblLength.Location = New System.Drawing.Point(111, 9)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Size = New System.Drawing.Size(90, 16)
        Me.lblLength.TabIndex = 2
        Me.lblLength.Tag = "1111"
        Me.lblLength.Text = "Length (in)"
        Me.lblLength.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtWidth
        '
        Me.txtWidth.Location = New System.Drawing.Point(14, 28)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(90, 20)
        Me.txtWidth.TabIndex = 1
        Me.txtWidth.Tag = "1111"
        '
        'lblPackageWidth
        '
        Me.lblPackageWidth.Location = New System.Drawing.Point(11, 11)
        Me.lblPackageWidth.Name = "lblPackageWidth"
        Me.lblPackageWidth.Size = New System.Drawing.Size(90, 14)
        Me.lblPackageWidth.TabIndex = 0
        Me.lblPackageWidth.Tag = "1111"
        Me.lblPackageWidth.Text = "Width (in)"
        Me.lblPackageWidth.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(313, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 14)
        Me.Label14.TabIndex = 140
        Me.Label14.Text = "Cost"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 95)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(101, 18)
        Me.Label13.TabIndex = 139
        Me.Label13.Tag = "1111"
        Me.Label13.Text = "Shipping Service 3"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(6, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 18)
        Me.Label12.TabIndex = 138
        Me.Label12.Tag = "1111"
        Me.Label12.Text = "Shipping Service 2"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblShippingService1
        '
        Me.lblShippingService1.Location = New System.Drawing.Point(6, 49)
        Me.lblShippingService1.Name = "lblShippingService1"
        Me.lblShippingService1.Size = New System.Drawing.Size(101, 18)
        Me.lblShippingService1.TabIndex = 137
        Me.lblShippingService1.Tag = "1111"
        Me.lblShippingService1.Text = "Shipping Service 1"
        Me.lblShippingService1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboShipping3
        '
        Me.cboShipping3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShipping3.FormattingEnabled = true
        Me.cboShipping3.Location = New System.Drawing.Point(113, 92)
        Me.cboShipping3.Name = "cboShipping3"
        Me.cboShipping3.Size = New System.Drawing.Size(189, 21)
        Me.cboShipping3.TabIndex = 136
        Me.cboShipping3.Tag = "1111"
        '
        'cboShipping2
        '
        Me.cboShipping2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShipping2.FormattingEnabled = true
        Me.cboShipping2.Location = New System.Drawing.Point(113, 69)
        Me.cboShipping2.Name = "cboShipping2"
        Me.cboShipping2.Size = New System.Drawing.Size(189, 21)
        Me.cboShipping2.TabIndex = 135
        Me.cboShipping2.Tag = "1111"
        '
        'cboShipping1
        '
        Me.cboShipping1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShipping1.FormattingEnabled = true
        Me.cboShipping1.Location = New System.Drawing.Point(113, 46)
        Me.cboShipping1.Name = "cboShipping1"
        Me.cboShipping1.Size = New System.Drawing.Size(189, 21)
        Me.cboShipping1.TabIndex = 134
        Me.cboShipping1.Tag = "1111"
        '
        'txtShippingCost2
        '
        Me.txtShippingCost2.Location = New System.Drawing.Point(313, 69)
        Me.txtShippingCost2.Name = "txtShippingCost2"
        Me.txtShippingCost2.Size = New System.Drawing.Size(64, 20)
        Me.txtShippingCost2.TabIndex = 132
        Me.txtShippingCost2.Tag = "1111"
        Me.txtShippingCost2.Text = "0"
        '
        'txtShippingCost3
        '
        Me.txtShippingCost3.Location = New System.Drawing.Point(313, 92)
        Me.txtShippingCost3.Name = "txtShippingCost3"
        Me.txtShippingCost3.Size = New System.Drawing.Size(64, 20)
        Me.txtShippingCost3.TabIndex = 133
        Me.txtShippingCost3.Tag = "1111"
        Me.txtShippingCost3.Text = "0"
        '
        'txtShippingCost1
        '
        Me.txtShippingCost1.Location = New System.Drawing.Point(313, 46)
        Me.txtShippingCost1.Name = "txtShippingCost1"
        Me.txtShippingCost1.Size = New System.Drawing.Size(64, 20)
        Me.txtShippingCost1.TabIndex = 131
        Me.txtShippingCost1.Tag = "1111"
        Me.txtShippingCost1.Text = "0"
        '
        'Tabs
        '
        Me.Tabs.Controls.Add(Me.TabPage1)
        Me.Tabs.Controls.Add(Me.TabPage2)
        Me.Tabs.Controls.Add(Me.TabPage4)
        Me.Tabs.Controls.Add(Me.TabPage3)
        Me.Tabs.Location = New System.Drawing.Point(3, 3)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedIndex = 0
        Me.Tabs.Size = New System.Drawing.Size(480, 152)
        Me.Tabs.TabIndex = 142
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Pink
        Me.TabPage1.Controls.Add(Me.pnlInternational)
        Me.TabPage1.Controls.Add(Me.pnlDomestic)
        Me.TabPage1.Controls.Add(Me.pnlCalculated)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(472, 126)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Shipping Summary"
        '
        'pnlInternational
        '
        Me.pnlInternational.BackColor = System.Drawing.Color.LightSalmon
        Me.pnlInternational.Controls.Add(Me.chkInternational)
        Me.pnlInternational.Controls.Add(Me.txtIntInsOptions)
        Me.pnlInternational.Controls.Add(Me.txtIntShipCost3)
        Me.pnlInternational.Controls.Add(Me.txtIntShipCost1)
        Me.pnlInternational.Controls.Add(Me.txtIntShipCost2)
        Me.pnlInternational.Controls.Add(Me.txtIntShip3)
        Me.pnlInternational.Controls.Add(Me.txtIntInsOptionsCost)
        Me.pnlInternational.Controls.Add(Me.txtIntShip2)
        Me.pnlInternational.Controls.Add(Me.Label15)
        Me.pnlInternational.Controls.Add(Me.txtIntShip1)
        Me.pnlInternational.Location = New System.Drawing.Point(152, 0)
        Me.pnlInternational.Name = "pnlInternational"
        Me.pnlInternational.Size = New System.Drawing.Size(158, 126)
        Me.pnlInternational.TabIndex = 167
        '
        'chkInternational
        '
        Me.chkInternational.AutoSize = true
        Me.chkInternational.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInternational.Location = New System.Drawing.Point(10, 0)
        Me.chkInternational.Name = "chkInternational"
        Me.chkInternational.Size = New System.Drawing.Size(128, 17)
        Me.chkInternational.TabIndex = 1
        Me.chkInternational.Text = "International Shipping"
        Me.chkInternational.UseVisualStyleBackColor = false
        '
        'txtIntInsOptions
        '
        Me.txtIntInsOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntInsOptions.Location = New System.Drawing.Point(10, 99)
        Me.txtIntInsOptions.Name = "txtIntInsOptions"
        Me.txtIntInsOptions.ReadOnly = true
        Me.txtIntInsOptions.Size = New System.Drawing.Size(99, 18)
        Me.txtIntInsOptions.TabIndex = 164
        Me.txtIntInsOptions.Tag = "1111"
        Me.txtIntInsOptions.Text = "Not Offered"
        '
        'txtIntShipCost3
        '
        Me.txtIntShipCost3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntShipCost3.Location = New System.Drawing.Point(115, 63)
        Me.txtIntShipCost3.Name = "txtIntShipCost3"
        Me.txtIntShipCost3.ReadOnly = true
        Me.txtIntShipCost3.Size = New System.Drawing.Size(33, 18)
        Me.txtIntShipCost3.TabIndex = 151
        Me.txtIntShipCost3.Tag = "1111"
        Me.txtIntShipCost3.Text = "0"
        '
        'txtIntShipCost1
        '
        Me.txtIntShipCost1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntShipCost1.Location = New System.Drawing.Point(115, 17)
        Me.txtIntShipCost1.Name = "txtIntShipCost1"
        Me.txtIntShipCost1.ReadOnly = true
        Me.txtIntShipCost1.Size = New System.Drawing.Size(33, 18)
        Me.txtIntShipCost1.TabIndex = 149
        Me.txtIntShipCost1.Tag = "1111"
        Me.txtIntShipCost1.Text = "0"
        '
        'txtIntShipCost2
        '
        Me.txtIntShipCost2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntShipCost2.Location = New System.Drawing.Point(115, 40)
        Me.txtIntShipCost2.Name = "txtIntShipCost2"
        Me.txtIntShipCost2.ReadOnly = true
        Me.txtIntShipCost2.Size = New System.Drawing.Size(33, 18)
        Me.txtIntShipCost2.TabIndex = 150
        Me.txtIntShipCost2.Tag = "1111"
        Me.txtIntShipCost2.Text = "0"
        '
        'txtIntShip3
        '
        Me.txtIntShip3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntShip3.Location = New System.Drawing.Point(10, 63)
        Me.txtIntShip3.Name = "txtIntShip3"
        Me.txtIntShip3.ReadOnly = true
        Me.txtIntShip3.Size = New System.Drawing.Size(99, 18)
        Me.txtIntShip3.TabIndex = 163
        Me.txtIntShip3.Tag = "1111"
        Me.txtIntShip3.Text = "Not Set"
        '
        'txtIntInsOptionsCost
        '
        Me.txtIntInsOptionsCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntInsOptionsCost.Location = New System.Drawing.Point(115, 99)
        Me.txtIntInsOptionsCost.Name = "txtIntInsOptionsCost"
        Me.txtIntInsOptionsCost.ReadOnly = true
        Me.txtIntInsOptionsCost.Size = New System.Drawing.Size(33, 18)
        Me.txtIntInsOptionsCost.TabIndex = 155
        Me.txtIntInsOptionsCost.Tag = "1111"
        Me.txtIntInsOptionsCost.Text = "0"
        '
        'txtIntShip2
        '
        Me.txtIntShip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntShip2.Location = New System.Drawing.Point(10, 40)
        Me.txtIntShip2.Name = "txtIntShip2"
        Me.txtIntShip2.ReadOnly = true
        Me.txtIntShip2.Size = New System.Drawing.Size(99, 18)
        Me.txtIntShip2.TabIndex = 162
        Me.txtIntShip2.Tag = "1111"
        Me.txtIntShip2.Text = "Not Set"
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(9, 84)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 13)
        Me.Label15.TabIndex = 157
        Me.Label15.Text = "Insurance"
        '
        'txtIntShip1
        '
        Me.txtIntShip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntShip1.Location = New System.Drawing.Point(10, 17)
        Me.txtIntShip1.Name = "txtIntShip1"
        Me.txtIntShip1.ReadOnly = true
        Me.txtIntShip1.Size = New System.Drawing.Size(99, 18)
        Me.txtIntShip1.TabIndex = 161
        Me.txtIntShip1.Tag = "1111"
        Me.txtIntShip1.Text = "Not Set"
        '
        'pnlDomestic
        '
        Me.pnlDomestic.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnlDomestic.Controls.Add(Me.txtInsOptionsCost)
        Me.pnlDomestic.Controls.Add(Me.txtShipCost3)
        Me.pnlDomestic.Controls.Add(Me.txtInsOptions)
        Me.pnlDomestic.Controls.Add(Me.txtShipCost1)
        Me.pnlDomestic.Controls.Add(Me.txtShipCost2)
        Me.pnlDomestic.Controls.Add(Me.chkDomestic)
        Me.pnlDomestic.Controls.Add(Me.Label10)
        Me.pnlDomestic.Controls.Add(Me.txtShip1)
        Me.pnlDomestic.Controls.Add(Me.txtShip2)
        Me.pnlDomestic.Controls.Add(Me.txtShip3)
        Me.pnlDomestic.Location = New System.Drawing.Point(0, 0)
        Me.pnlDomestic.Name = "pnlDomestic"
        Me.pnlDomestic.Size = New System.Drawing.Size(152, 126)
        Me.pnlDomestic.TabIndex = 167
        '
        'txtInsOptionsCost
        '
        Me.txtInsOptionsCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsOptionsCost.Location = New System.Drawing.Point(113, 99)
        Me.txtInsOptionsCost.Name = "txtInsOptionsCost"
        Me.txtInsOptionsCost.ReadOnly = true
        Me.txtInsOptionsCost.Size = New System.Drawing.Size(33, 18)
        Me.txtInsOptionsCost.TabIndex = 146
        Me.txtInsOptionsCost.Tag = "1111"
        Me.txtInsOptionsCost.Text = "0"
        '
        'txtShipCost3
        '
        Me.txtShipCost3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipCost3.Location = New System.Drawing.Point(113, 63)
        Me.txtShipCost3.Name = "txtShipCost3"
        Me.txtShipCost3.ReadOnly = true
        Me.txtShipCost3.Size = New System.Drawing.Size(33, 18)
        Me.txtShipCost3.TabIndex = 142
        Me.txtShipCost3.Tag = "1111"
        Me.txtShipCost3.Text = "0"
        '
        'txtInsOptions
        '
        Me.txtInsOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsOptions.Location = New System.Drawing.Point(8, 99)
        Me.txtInsOptions.Name = "txtInsOptions"
        Me.txtInsOptions.ReadOnly = true
        Me.txtInsOptions.Size = New System.Drawing.Size(99, 18)
        Me.txtInsOptions.TabIndex = 165
        Me.txtInsOptions.Tag = "1111"
        Me.txtInsOptions.Text = "Not Offered"
        '
        'txtShipCost1
        '
        Me.txtShipCost1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipCost1.Location = New System.Drawing.Point(113, 17)
        Me.txtShipCost1.Name = "txtShipCost1"
        Me.txtShipCost1.ReadOnly = true
        Me.txtShipCost1.Size = New System.Drawing.Size(33, 18)
        Me.txtShipCost1.TabIndex = 140
        Me.txtShipCost1.Tag = "1111"
        Me.txtShipCost1.Text = "0"
        '
        'txtShipCost2
        '
        Me.txtShipCost2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipCost2.Location = New System.Drawing.Point(113, 40)
        Me.txtShipCost2.Name = "txtShipCost2"
        Me.txtShipCost2.ReadOnly = true
        Me.txtShipCost2.Size = New System.Drawing.Size(33, 18)
        Me.txtShipCost2.TabIndex = 141
        Me.txtShipCost2.Tag = "1111"
        Me.txtShipCost2.Text = "0"
        '
        'chkDomestic
        '
        Me.chkDomestic.AutoSize = true
        Me.chkDomestic.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDomestic.Location = New System.Drawing.Point(8, 0)
        Me.chkDomestic.Name = "chkDomestic"
        Me.chkDomestic.Size = New System.Drawing.Size(113, 17)
        Me.chkDomestic.TabIndex = 0
        Me.chkDomestic.Text = "Domestic Shipping"
        Me.chkDomestic.UseVisualStyleBackColor = false
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 148
        Me.Label10.Text = "Insurance"
        '
        'txtShip1
        '
        Me.txtShip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShip1.Location = New System.Drawing.Point(8, 17)
        Me.txtShip1.Name = "txtShip1"
        Me.txtShip1.ReadOnly = true
        Me.txtShip1.Size = New System.Drawing.Size(99, 18)
        Me.txtShip1.TabIndex = 158
        Me.txtShip1.Tag = "1111"
        Me.txtShip1.Text = "Not Set"
        '
        'txtShip2
        '
        Me.txtShip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShip2.Location = New System.Drawing.Point(8, 40)
        Me.txtShip2.Name = "txtShip2"
        Me.txtShip2.ReadOnly = true
        Me.txtShip2.Size = New System.Drawing.Size(99, 18)
        Me.txtShip2.TabIndex = 159
        Me.txtShip2.Tag = "1111"
        Me.txtShip2.Text = "Not Set"
        '
        'txtShip3
        '
        Me.txtShip3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShip3.Location = New System.Drawing.Point(8, 63)
        Me.txtShip3.Name = "txtShip3"
        Me.txtShip3.ReadOnly = true
        Me.txtShip3.Size = New System.Drawing.Size(99, 18)
        Me.txtShip3.TabIndex = 160
        Me.txtShip3.Tag = "1111"
        Me.txtShip3.Text = "Not Set"
        '
        'pnlCalculated
        '
        Me.pnlCalculated.BackColor = System.Drawing.Color.Pink
        Me.pnlCalculated.Controls.Add(Me.Label19)
        Me.pnlCalculated.Controls.Add(Me.txtCalcPackageType)
        Me.pnlCalculated.Controls.Add(Me.Label18)
        Me.pnlCalculated.Controls.Add(Me.chkCalcShipIrregular)
        Me.pnlCalculated.Controls.Add(Me.txtCalcHandlingCost)
        Me.pnlCalculated.Controls.Add(Me.txtCalcOzs)
        Me.pnlCalculated.Controls.Add(Me.txtCalcLbs)
        Me.pnlCalculated.Controls.Add(Me.Label16)
        Me.pnlCalculated.Controls.Add(Me.txtCalcD)
        Me.pnlCalculated.Controls.Add(Me.txtCalcL)
        Me.pnlCalculated.Controls.Add(Me.Label17)
        Me.pnlCalculated.Controls.Add(Me.txtCalcW)
        Me.pnlCalculated.Controls.Add(Me.chkCalculated)
        Me.pnlCalculated.Location = New System.Drawing.Point(306, 0)
        Me.pnlCalculated.Name = "pnlCalculated"
        Me.pnlCalculated.Size = New System.Drawing.Size(163, 126)
        Me.pnlCalculated.TabIndex = 166
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(4, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 13)
        Me.Label19.TabIndex = 18
        Me.Label19.Tag = "1111"
        Me.Label19.Text = "Package Type"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtCalcPackageType
        '
        Me.txtCalcPackageType.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalcPackageType.Location = New System.Drawing.Point(96, 80)
        Me.txtCalcPackageType.Name = "txtCalcPackageType"
        Me.txtCalcPackageType.ReadOnly = true
        Me.txtCalcPackageType.Size = New System.Drawing.Size(62, 18)
        Me.txtCalcPackageType.TabIndex = 19
        Me.txtCalcPackageType.Tag = "1111"
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(4, 60)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 13)
        Me.Label18.TabIndex = 15
        Me.Label18.Tag = "1111"
        Me.Label18.Text = "Handling Cost"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkCalcShipIrregular
        '
        Me.chkCalcShipIrregular.AutoSize = true
        Me.chkCalcShipIrregular.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCalcShipIrregular.Enabled = false
        Me.chkCalcShipIrregular.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalcShipIrregular.Location = New System.Drawing.Point(2, 99)
        Me.chkCalcShipIrregular.Name = "chkCalcShipIrregular"
        Me.chkCalcShipIrregular.Size = New System.Drawing.Size(108, 17)
        Me.chkCalcShipIrregular.TabIndex = 17
        Me.chkCalcShipIrregular.Tag = "1111"
        Me.chkCalcShipIrregular.Text = "Shipping Irregular"
        Me.chkCalcShipIrregular.UseVisualStyleBackColor = false
        '
        'txtCalcHandlingCost
        '
        Me.txtCalcHandlingCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalcHandlingCost.Location = New System.Drawing.Point(96, 60)
        Me.txtCalcHandlingCost.Name = "txtCalcHandlingCost"
        Me.txtCalcHandlingCost.ReadOnly = true
        Me.txtCalcHandlingCost.Size = New System.Drawing.Size(62, 18)
        Me.txtCalcHandlingCost.TabIndex = 16
        Me.txtCalcHandlingCost.Tag = "1111"
        '
        'txtCalcOzs
        '
        Me.txtCalcOzs.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalcOzs.Location = New System.Drawing.Point(133, 40)
        Me.txtCalcOzs.Name = "txtCalcOzs"
        Me.txtCalcOzs.ReadOnly = true
        Me.txtCalcOzs.Size = New System.Drawing.Size(25, 18)
        Me.txtCalcOzs.TabIndex = 14
        Me.txtCalcOzs.Tag = "1111"
        '
        'txtCalcLbs
        '
        Me.txtCalcLbs.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalcLbs.Location = New System.Drawing.Point(96, 40)
        Me.txtCalcLbs.Name = "txtCalcLbs"
        Me.txtCalcLbs.ReadOnly = true
        Me.txtCalcLbs.Size = New System.Drawing.Size(25, 18)
        Me.txtCalcLbs.TabIndex = 13
        Me.txtCalcLbs.Tag = "1111"
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 43)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(82, 13)
        Me.Label16.TabIndex = 12
        Me.Label16.Tag = "1111"
        Me.Label16.Text = "Weight (lbs/Ozs)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtCalcD
        '
        Me.txtCalcD.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalcD.Location = New System.Drawing.Point(133, 20)
        Me.txtCalcD.Name = "txtCalcD"
        Me.txtCalcD.ReadOnly = true
        Me.txtCalcD.Size = New System.Drawing.Size(25, 18)
        Me.txtCalcD.TabIndex = 11
        Me.txtCalcD.Tag = "1111"
        '
        'txtCalcL
        '
        Me.txtCalcL.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalcL.Location = New System.Drawing.Point(96, 20)
        Me.txtCalcL.Name = "txtCalcL"
        Me.txtCalcL.ReadOnly = true
        Me.txtCalcL.Size = New System.Drawing.Size(25, 18)
        Me.txtCalcL.TabIndex = 9
        Me.txtCalcL.Tag = "1111"
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(4, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 13)
        Me.Label17.TabIndex = 8
        Me.Label17.Tag = "1111"
        Me.Label17.Text = "W x L x D"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtCalcW
        '
        Me.txtCalcW.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalcW.Location = New System.Drawing.Point(60, 20)
        Me.txtCalcW.Name = "txtCalcW"
        Me.txtCalcW.ReadOnly = true
        Me.txtCalcW.Size = New System.Drawing.Size(25, 18)
        Me.txtCalcW.TabIndex = 7
        Me.txtCalcW.Tag = "1111"
        '
        'chkCalculated
        '
        Me.chkCalculated.AutoSize = true
        Me.chkCalculated.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalculated.Location = New System.Drawing.Point(10, 1)
        Me.chkCalculated.Name = "chkCalculated"
        Me.chkCalculated.Size = New System.Drawing.Size(119, 17)
        Me.chkCalculated.TabIndex = 2
        Me.chkCalculated.Text = "Calculated Shipping"
        Me.chkCalculated.UseVisualStyleBackColor = false
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage2.Controls.Add(Me.txtAddCost2)
        Me.TabPage2.Controls.Add(Me.txtAddCost1)
        Me.TabPage2.Controls.Add(Me.txtAddCost3)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.cboInsuranceOptions)
        Me.TabPage2.Controls.Add(Me.txtInsuranceCost1)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.txtShippingCost2)
        Me.TabPage2.Controls.Add(Me.txtShippingCost1)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.txtShippingCost3)
        Me.TabPage2.Controls.Add(Me.cboShipping1)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.cboShipping2)
        Me.TabPage2.Controls.Add(Me.cboShipping3)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.lblShippingService1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(472, 126)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Domestic Shipping"
        '
        'txtAddCost2
        '
        Me.txtAddCost2.Location = New System.Drawing.Point(386, 69)
        Me.txtAddCost2.Name = "txtAddCost2"
        Me.txtAddCost2.Size = New System.Drawing.Size(64, 20)
        Me.txtAddCost2.TabIndex = 158
        Me.txtAddCost2.Tag = "1111"
        Me.txtAddCost2.Text = "0"
        '
        'txtAddCost1
        '
        Me.txtAddCost1.Location = New System.Drawing.Point(386, 46)
        Me.txtAddCost1.Name = "txtAddCost1"
        Me.txtAddCost1.Size = New System.Drawing.Size(64, 20)
        Me.txtAddCost1.TabIndex = 157
        Me.txtAddCost1.Tag = "1111"
        Me.txtAddCost1.Text = "0"
        '
        'txtAddCost3
        '
        Me.txtAddCost3.Location = New System.Drawing.Point(386, 92)
        Me.txtAddCost3.Name = "txtAddCost3"
        Me.txtAddCost3.Size = New System.Drawing.Size(64, 20)
        Me.txtAddCost3.TabIndex = 159
        Me.txtAddCost3.Tag = "1111"
        Me.txtAddCost3.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(108, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 13)
        Me.Label9.TabIndex = 156
        Me.Label9.Text = "Insurance Options"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboInsuranceOptions
        '
        Me.cboInsuranceOptions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInsuranceOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInsuranceOptions.FormattingEnabled = true
        Me.cboInsuranceOptions.Items.AddRange(New Object() {"Not Offered", "Included in P&P", "Optional", "Required"})
        Me.cboInsuranceOptions.Location = New System.Drawing.Point(207, 6)
        Me.cboInsuranceOptions.Name = "cboInsuranceOptions"
        Me.cboInsuranceOptions.Size = New System.Drawing.Size(110, 20)
        Me.cboInsuranceOptions.TabIndex = 155
        '
        'txtInsuranceCost1
        '
        Me.txtInsuranceCost1.Location = New System.Drawing.Point(323, 5)
        Me.txtInsuranceCost1.Name = "txtInsuranceCost1"
        Me.txtInsuranceCost1.Size = New System.Drawing.Size(64, 20)
        Me.txtInsuranceCost1.TabIndex = 141
        Me.txtInsuranceCost1.Tag = "1111"
        Me.txtInsuranceCost1.Text = "0"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(383, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 14)
        Me.Label6.TabIndex = 144
        Me.Label6.Text = "Add Cost"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.LightSalmon
        Me.TabPage4.Controls.Add(Me.txtIntAddCost2)
        Me.TabPage4.Controls.Add(Me.txtIntAddCost1)
        Me.TabPage4.Controls.Add(Me.txtIntAddCost3)
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.cboIntLocation3)
        Me.TabPage4.Controls.Add(Me.cboIntLocation2)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.cboIntLocation1)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.cboIntInsuranceOptions)
        Me.TabPage4.Controls.Add(Me.txtIntInsuranceCost1)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.cboIntShipping3)
        Me.TabPage4.Controls.Add(Me.cboIntShipping2)
        Me.TabPage4.Controls.Add(Me.cboIntShipping1)
        Me.TabPage4.Controls.Add(Me.txtIntShippingCost2)
        Me.TabPage4.Controls.Add(Me.txtIntShippingCost3)
        Me.TabPage4.Controls.Add(Me.txtIntShippingCost1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(472, 126)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "International Shipping"
        '
        'txtIntAddCost2
        '
        Me.txtIntAddCost2.Location = New System.Drawing.Point(379, 71)
        Me.txtIntAddCost2.Name = "txtIntAddCost2"
        Me.txtIntAddCost2.Size = New System.Drawing.Size(64, 20)
        Me.txtIntAddCost2.TabIndex = 162
        Me.txtIntAddCost2.Tag = "1111"
        Me.txtIntAddCost2.Text = "0"
        '
        'txtIntAddCost1
        '
        Me.txtIntAddCost1.Location = New System.Drawing.Point(379, 44)
        Me.txtIntAddCost1.Name = "txtIntAddCost1"
        Me.txtIntAddCost1.Size = New System.Drawing.Size(64, 20)
        Me.txtIntAddCost1.TabIndex = 161
        Me.txtIntAddCost1.Tag = "1111"
        Me.txtIntAddCost1.Text = "0"
        '
        'txtIntAddCost3
        '
        Me.txtIntAddCost3.Location = New System.Drawing.Point(379, 98)
        Me.txtIntAddCost3.Name = "txtIntAddCost3"
        Me.txtIntAddCost3.Size = New System.Drawing.Size(64, 20)
        Me.txtIntAddCost3.TabIndex = 163
        Me.txtIntAddCost3.Tag = "1111"
        Me.txtIntAddCost3.Text = "0"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(376, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 14)
        Me.Label2.TabIndex = 160
        Me.Label2.Text = "Add Cost"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboIntLocation3
        '
        Me.cboIntLocation3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIntLocation3.FormattingEnabled = true
        Me.cboIntLocation3.Location = New System.Drawing.Point(241, 98)
        Me.cboIntLocation3.Name = "cboIntLocation3"
        Me.cboIntLocation3.Size = New System.Drawing.Size(119, 21)
        Me.cboIntLocation3.TabIndex = 158
        '
        'cboIntLocation2
        '
        Me.cboIntLocation2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIntLocation2.FormattingEnabled = true
        Me.cboIntLocation2.Location = New System.Drawing.Point(241, 71)
        Me.cboIntLocation2.Name = "cboIntLocation2"
        Me.cboIntLocation2.Size = New System.Drawing.Size(119, 21)
        Me.cboIntLocation2.TabIndex = 157
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(245, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 14)
        Me.Label1.TabIndex = 156
        Me.Label1.Text = "To"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboIntLocation1
        '
        Me.cboIntLocation1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIntLocation1.FormattingEnabled = true
        Me.cboIntLocation1.Location = New System.Drawing.Point(241, 44)
        Me.cboIntLocation1.Name = "cboIntLocation1"
        Me.cboIntLocation1.Size = New System.Drawing.Size(119, 21)
        Me.cboIntLocation1.TabIndex = 155
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Location = New System.Drawing.Point(376, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 13)
        Me.Label8.TabIndex = 154
        Me.Label8.Text = "Insurance Options"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label8.Visible = false
        '
        'cboIntInsuranceOptions
        '
        Me.cboIntInsuranceOptions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIntInsuranceOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboIntInsuranceOptions.FormattingEnabled = true
        Me.cboIntInsuranceOptions.Items.AddRange(New Object() {"Not Offered", "Included in P&P", "Optional", "Required"})
        Me.cboIntInsuranceOptions.Location = New System.Drawing.Point(357, 3)
        Me.cboIntInsuranceOptions.Name = "cboIntInsuranceOptions"
        Me.cboIntInsuranceOptions.Size = New System.Drawing.Size(73, 20)
        Me.cboIntInsuranceOptions.TabIndex = 153
        '
        'txtIntInsuranceCost1
        '
        Me.txtIntInsuranceCost1.Location = New System.Drawing.Point(436, 2)
        Me.txtIntInsuranceCost1.Name = "txtIntInsuranceCost1"
        Me.txtIntInsuranceCost1.Size = New System.Drawing.Size(33, 20)
        Me.txtIntInsuranceCost1.TabIndex = 149
        Me.txtIntInsuranceCost1.Tag = "1111"
        Me.txtIntInsuranceCost1.Text = "0"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(302, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 15)
        Me.Label7.TabIndex = 152
        Me.Label7.Text = "Insurance"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(188, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 14)
        Me.Label5.TabIndex = 143
        Me.Label5.Text = "Cost"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboIntShipping3
        '
        Me.cboIntShipping3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIntShipping3.FormattingEnabled = true
        Me.cboIntShipping3.Location = New System.Drawing.Point(6, 98)
        Me.cboIntShipping3.Name = "cboIntShipping3"
        Me.cboIntShipping3.Size = New System.Drawing.Size(189, 21)
        Me.cboIntShipping3.TabIndex = 145
        Me.cboIntShipping3.Tag = "1111"
        '
        'cboIntShipping2
        '
        Me.cboIntShipping2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIntShipping2.FormattingEnabled = true
        Me.cboIntShipping2.Location = New System.Drawing.Point(6, 71)
        Me.cboIntShipping2.Name = "cboIntShipping2"
        Me.cboIntShipping2.Size = New System.Drawing.Size(189, 21)
        Me.cboIntShipping2.TabIndex = 144
        Me.cboIntShipping2.Tag = "1111"
        '
        'cboIntShipping1
        '
        Me.cboIntShipping1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIntShipping1.FormattingEnabled = true
        Me.cboIntShipping1.Location = New System.Drawing.Point(6, 44)
        Me.cboIntShipping1.Name = "cboIntShipping1"
        Me.cboIntShipping1.Size = New System.Drawing.Size(189, 21)
        Me.cboIntShipping1.TabIndex = 143
        Me.cboIntShipping1.Tag = "1111"
        '
        'txtIntShippingCost2
        '
        Me.txtIntShippingCost2.Location = New System.Drawing.Point(201, 71)
        Me.txtIntShippingCost2.Name = "txtIntShippingCost2"
        Me.txtIntShippingCost2.Size = New System.Drawing.Size(33, 20)
        Me.txtIntShippingCost2.TabIndex = 141
        Me.txtIntShippingCost2.Tag = "1111"
        Me.txtIntShippingCost2.Text = "0"
        '
        'txtIntShippingCost3
        '
        Me.txtIntShippingCost3.Location = New System.Drawing.Point(201, 98)
        Me.txtIntShippingCost3.Name = "txtIntShippingCost3"
        Me.txtIntShippingCost3.Size = New System.Drawing.Size(33, 20)
        Me.txtIntShippingCost3.TabIndex = 142
        Me.txtIntShippingCost3.Tag = "1111"
        Me.txtIntShippingCost3.Text = "0"
        '
        'txtIntShippingCost1
        '
        Me.txtIntShippingCost1.Location = New System.Drawing.Point(201, 44)
        Me.txtIntShippingCost1.Name = "txtIntShippingCost1"
        Me.txtIntShippingCost1.Size = New System.Drawing.Size(33, 20)
        Me.txtIntShippingCost1.TabIndex = 140
        Me.txtIntShippingCost1.Tag = "1111"
        Me.txtIntShippingCost1.Text = "0"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Pink
        Me.TabPage3.Controls.Add(Me.radImperial)
        Me.TabPage3.Controls.Add(Me.radMetric)
        Me.TabPage3.Controls.Add(Me.txtOriginatingPostcode)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.txtDepth)
        Me.TabPage3.Controls.Add(Me.lblDepth)
        Me.TabPage3.Controls.Add(Me.txtLength)
        Me.TabPage3.Controls.Add(Me.lblOzs)
        Me.TabPage3.Controls.Add(Me.lblPackageHandlingCost)
        Me.TabPage3.Controls.Add(Me.lblLength)
        Me.TabPage3.Controls.Add(Me.lblPackageType)
        Me.TabPage3.Controls.Add(Me.txtWeightMinor)
        Me.TabPage3.Controls.Add(Me.lblLbs)
        Me.TabPage3.Controls.Add(Me.txtWidth)
        Me.TabPage3.Controls.Add(Me.txtWeightMajor)
        Me.TabPage3.Controls.Add(Me.cboPackageType)
        Me.TabPage3.Controls.Add(Me.lblWeightMajor)
        Me.TabPage3.Controls.Add(Me.chkShippingIrregular)
        Me.TabPage3.Controls.Add(Me.lblPackageWidth)
        Me.TabPage3.Controls.Add(Me.txtHandlingCost)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(472, 126)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Shipping Calculator"
        '
        'radImperial
        '
        Me.radImperial.AutoSize = true
        Me.radImperial.Checked = true
        Me.radImperial.Location = New System.Drawing.Point(74, 99)
        Me.radImperial.Name = "radImperial"
        Me.radImperial.Size = New System.Drawing.Size(61, 17)
        Me.radImperial.TabIndex = 19
        Me.radImperial.TabStop = true
        Me.radImperial.Text = "Imperial"
        Me.radImperial.UseVisualStyleBackColor = true
        '
        'radMetric
        '
        Me.radMetric.AutoSize = true
        Me.radMetric.Location = New System.Drawing.Point(14, 99)
        Me.radMetric.Name = "radMetric"
        Me.radMetric.Size = New System.Drawing.Size(54, 17)
        Me.radMetric.TabIndex = 18
        Me.radMetric.Text = "Metric"
        Me.radMetric.UseVisualStyleBackColor = true
        '
        'txtOriginatingPostcode
        '
        Me.txtOriginatingPostcode.Location = New System.Drawing.Point(366, 99)
        Me.txtOriginatingPostcode.Name = "txtOriginatingPostcode"
        Me.txtOriginatingPostcode.Size = New System.Drawing.Size(94, 20)
        Me.txtOriginatingPostcode.TabIndex = 17
        '
        'Label20
        '
        Me.Label20.AutoSize = true
        Me.Label20.Location = New System.Drawing.Point(255, 102)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 13)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "Originating Postcode"
        '
        'cboPackageType
        '
        Me.cboPackageType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPackageType.FormattingEnabled = true
        Me.cboPackageType.Location = New System.Drawing.Point(235, 71)
        Me.cboPackageType.Name = "cboPackageType"
        Me.cboPackageType.Size = New System.Drawing.Size(217, 21)
        Me.cboPackageType.TabIndex = 14
        Me.cboPackageType.Tag = "1111"
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(5, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 148
        Me.Label11.Text = "Insurance"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(111, 103)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(33, 17)
        Me.TextBox2.TabIndex = 146
        Me.TextBox2.Tag = "1111"
        Me.TextBox2.Text = "0"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = true
        Me.ComboBox2.Location = New System.Drawing.Point(6, 103)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(99, 17)
        Me.ComboBox2.TabIndex = 147
        Me.ComboBox2.Tag = "1111"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(111, 44)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(33, 17)
        Me.TextBox3.TabIndex = 141
        Me.TextBox3.Tag = "1111"
        Me.TextBox3.Text = "0"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(111, 21)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(33, 17)
        Me.TextBox4.TabIndex = 140
        Me.TextBox4.Tag = "1111"
        Me.TextBox4.Text = "0"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(111, 67)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(33, 17)
        Me.TextBox5.TabIndex = 142
        Me.TextBox5.Tag = "1111"
        Me.TextBox5.Text = "0"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormattingEnabled = true
        Me.ComboBox3.Location = New System.Drawing.Point(6, 21)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(99, 17)
        Me.ComboBox3.TabIndex = 143
        Me.ComboBox3.Tag = "1111"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.FormattingEnabled = true
        Me.ComboBox4.Location = New System.Drawing.Point(6, 44)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(99, 17)
        Me.ComboBox4.TabIndex = 144
        Me.ComboBox4.Tag = "1111"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox5.FormattingEnabled = true
        Me.ComboBox5.Location = New System.Drawing.Point(6, 67)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(99, 17)
        Me.ComboBox5.TabIndex = 145
        Me.ComboBox5.Tag = "1111"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = true
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(347, 3)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(119, 17)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Text = "Calculated Shipping"
        Me.CheckBox4.UseVisualStyleBackColor = false
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = true
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(172, 3)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(128, 17)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Text = "International Shipping"
        Me.CheckBox5.UseVisualStyleBackColor = false
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = true
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(113, 17)
        Me.CheckBox6.TabIndex = 0
        Me.CheckBox6.Text = "Domestic Shipping"
        Me.CheckBox6.UseVisualStyleBackColor = false
        '
        'ctlShipping
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.Controls.Add(Me.Tabs)
        Me.Name = "ctlShipping"
        Me.Size = New System.Drawing.Size(485, 157)
        Me.Tabs.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.pnlInternational.ResumeLayout(false)
        Me.pnlInternational.PerformLayout
        Me.pnlDomestic.ResumeLayout(false)
        Me.pnlDomestic.PerformLayout
        Me.pnlCalculated.ResumeLayout(false)
        Me.pnlCalculated.PerformLayout
        Me.TabPage2.ResumeLayout(false)
        Me.TabPage2.PerformLayout
        Me.TabPage4.ResumeLayout(false)
        Me.TabPage4.PerformLayout
        Me.TabPage3.ResumeLayout(false)
        Me.TabPage3.PerformLayout
        Me.ResumeLayout(false)

    End Sub
End Class
