<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProVendors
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
        Me.components = New System.ComponentModel.Container()
        Dim binder1 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProVendors))
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.HeaderStrip2 = New System.Windows.Forms.Samples.HeaderStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.XPTable = New XPTable.Models.Table()
        Me.ColumnModel1 = New XPTable.Models.ColumnModel()
        Me.cmsXPTable = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TableModel1 = New XPTable.Models.TableModel()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.tscboShowListed = New System.Windows.Forms.Samples.HeaderStrip()
        Me.tslAddEdit = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiShowListed = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer()
        Me.grpVendorInfo = New System.Windows.Forms.GroupBox()
        Me.txtContactName = New System.Windows.Forms.TextBox()
        Me.lblContactName = New System.Windows.Forms.Label()
        Me.lblSkype = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblTaxCode = New System.Windows.Forms.Label()
        Me.lblPayeeName = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.lblTelephone = New System.Windows.Forms.Label()
        Me.lblCountry = New System.Windows.Forms.Label()
        Me.lblState = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.txtSkype = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtTaxCode = New System.Windows.Forms.TextBox()
        Me.txtChequePayableTo = New System.Windows.Forms.TextBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtAddress3 = New System.Windows.Forms.TextBox()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.lblZipCode = New System.Windows.Forms.Label()
        Me.lblAddress1 = New System.Windows.Forms.Label()
        Me.grpNotes = New System.Windows.Forms.GroupBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.lblVendorId = New System.Windows.Forms.Label()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.lblVendorName = New System.Windows.Forms.Label()
        Me.txtVendorId = New System.Windows.Forms.Label()
        Me.grpEdit = New System.Windows.Forms.GroupBox()
        Me.btnAddNewCancel = New System.Windows.Forms.Button()
        Me.btnEditSave = New System.Windows.Forms.Button()
        Me.cmsXPTable2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tmrUpdateSchedules = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.HeaderStrip2.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.tscboShowListed.SuspendLayout()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.Panel2.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        Me.grpVendorInfo.SuspendLayout()
        Me.grpNotes.SuspendLayout()
        Me.grpEdit.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.IsSplitterFixed = True
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.HeaderStrip2)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer3.Size = New System.Drawing.Size(673, 600)
        Me.SplitContainer3.SplitterDistance = 25
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 0
        '
        'HeaderStrip2
        '
        Me.HeaderStrip2.AutoSize = False
        Me.HeaderStrip2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip2.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1})
        Me.HeaderStrip2.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip2.Name = "HeaderStrip2"
        Me.HeaderStrip2.Size = New System.Drawing.Size(673, 25)
        Me.HeaderStrip2.TabIndex = 0
        Me.HeaderStrip2.Text = "HeaderStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(74, 22)
        Me.ToolStripLabel1.Text = "Vendors"
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer5.Panel1.Controls.Add(Me.XPTable)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(673, 574)
        Me.SplitContainer5.SplitterDistance = 205
        Me.SplitContainer5.TabIndex = 0
        '
        'XPTable
        '
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.ContextMenuStrip = Me.cmsXPTable
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = binder1
        Me.XPTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XPTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPTable.FullRowSelect = True
        Me.XPTable.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPTable.Location = New System.Drawing.Point(0, 0)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(673, 205)
        Me.XPTable.TabIndex = 1
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'cmsXPTable
        '
        Me.cmsXPTable.Name = "cmsXPTable"
        Me.cmsXPTable.Size = New System.Drawing.Size(61, 4)
        Me.cmsXPTable.Text = "Print"
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer6.IsSplitterFixed = True
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer6.Panel1.Controls.Add(Me.tscboShowListed)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer6.Panel2.Controls.Add(Me.SplitContainer8)
        Me.SplitContainer6.Size = New System.Drawing.Size(673, 365)
        Me.SplitContainer6.SplitterDistance = 25
        Me.SplitContainer6.SplitterWidth = 1
        Me.SplitContainer6.TabIndex = 0
        '
        'tscboShowListed
        '
        Me.tscboShowListed.AutoSize = False
        Me.tscboShowListed.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tscboShowListed.ForeColor = System.Drawing.Color.White
        Me.tscboShowListed.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tscboShowListed.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslAddEdit, Me.ToolStripDropDownButton1})
        Me.tscboShowListed.Location = New System.Drawing.Point(0, 0)
        Me.tscboShowListed.Name = "tscboShowListed"
        Me.tscboShowListed.Size = New System.Drawing.Size(673, 25)
        Me.tscboShowListed.TabIndex = 0
        Me.tscboShowListed.Text = "HeaderStrip3"
        '
        'tslAddEdit
        '
        Me.tslAddEdit.Name = "tslAddEdit"
        Me.tslAddEdit.Size = New System.Drawing.Size(143, 22)
        Me.tslAddEdit.Text = "Add/Edit Vendors"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiShowListed})
        Me.ToolStripDropDownButton1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripDropDownButton1.ForeColor = System.Drawing.Color.White
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripDropDownButton1.Text = "Options"
        Me.ToolStripDropDownButton1.Visible = False
        '
        'tsmiShowListed
        '
        Me.tsmiShowListed.CheckOnClick = True
        Me.tsmiShowListed.ForeColor = System.Drawing.Color.Black
        Me.tsmiShowListed.Name = "tsmiShowListed"
        Me.tsmiShowListed.Size = New System.Drawing.Size(151, 22)
        Me.tsmiShowListed.Text = "Show Listed"
        '
        'SplitContainer8
        '
        Me.SplitContainer8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer8.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer8.Panel1.Controls.Add(Me.grpVendorInfo)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer8.Panel2.Controls.Add(Me.grpEdit)
        Me.SplitContainer8.Size = New System.Drawing.Size(673, 339)
        Me.SplitContainer8.SplitterDistance = 292
        Me.SplitContainer8.TabIndex = 1
        '
        'grpVendorInfo
        '
        Me.grpVendorInfo.Controls.Add(Me.txtContactName)
        Me.grpVendorInfo.Controls.Add(Me.lblContactName)
        Me.grpVendorInfo.Controls.Add(Me.lblSkype)
        Me.grpVendorInfo.Controls.Add(Me.lblEmail)
        Me.grpVendorInfo.Controls.Add(Me.lblTaxCode)
        Me.grpVendorInfo.Controls.Add(Me.lblPayeeName)
        Me.grpVendorInfo.Controls.Add(Me.lblFax)
        Me.grpVendorInfo.Controls.Add(Me.lblTelephone)
        Me.grpVendorInfo.Controls.Add(Me.lblCountry)
        Me.grpVendorInfo.Controls.Add(Me.lblState)
        Me.grpVendorInfo.Controls.Add(Me.lblCity)
        Me.grpVendorInfo.Controls.Add(Me.txtSkype)
        Me.grpVendorInfo.Controls.Add(Me.txtEmail)
        Me.grpVendorInfo.Controls.Add(Me.txtTaxCode)
        Me.grpVendorInfo.Controls.Add(Me.txtChequePayableTo)
        Me.grpVendorInfo.Controls.Add(Me.txtFax)
        Me.grpVendorInfo.Controls.Add(Me.txtTelephone)
        Me.grpVendorInfo.Controls.Add(Me.txtCountry)
        Me.grpVendorInfo.Controls.Add(Me.txtZipCode)
        Me.grpVendorInfo.Controls.Add(Me.txtState)
        Me.grpVendorInfo.Controls.Add(Me.txtCity)
        Me.grpVendorInfo.Controls.Add(Me.txtAddress3)
        Me.grpVendorInfo.Controls.Add(Me.txtAddress2)
        Me.grpVendorInfo.Controls.Add(Me.txtAddress1)
        Me.grpVendorInfo.Controls.Add(Me.lblZipCode)
        Me.grpVendorInfo.Controls.Add(Me.lblAddress1)
        Me.grpVendorInfo.Controls.Add(Me.grpNotes)
        Me.grpVendorInfo.Controls.Add(Me.lblVendorId)
        Me.grpVendorInfo.Controls.Add(Me.txtCompanyName)
        Me.grpVendorInfo.Controls.Add(Me.lblVendorName)
        Me.grpVendorInfo.Controls.Add(Me.txtVendorId)
        Me.grpVendorInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpVendorInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpVendorInfo.Location = New System.Drawing.Point(0, 0)
        Me.grpVendorInfo.Name = "grpVendorInfo"
        Me.grpVendorInfo.Size = New System.Drawing.Size(673, 292)
        Me.grpVendorInfo.TabIndex = 2
        Me.grpVendorInfo.TabStop = False
        Me.grpVendorInfo.Text = "Vendor Info"
        '
        'txtContactName
        '
        Me.txtContactName.Location = New System.Drawing.Point(96, 41)
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.Size = New System.Drawing.Size(206, 18)
        Me.txtContactName.TabIndex = 1
        '
        'lblContactName
        '
        Me.lblContactName.AutoSize = True
        Me.lblContactName.Location = New System.Drawing.Point(7, 44)
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Size = New System.Drawing.Size(73, 13)
        Me.lblContactName.TabIndex = 45
        Me.lblContactName.Text = "Contact Name"
        '
        'lblSkype
        '
        Me.lblSkype.AutoSize = True
        Me.lblSkype.Location = New System.Drawing.Point(370, 104)
        Me.lblSkype.Name = "lblSkype"
        Me.lblSkype.Size = New System.Drawing.Size(66, 13)
        Me.lblSkype.TabIndex = 44
        Me.lblSkype.Text = "Skype Name"
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(370, 80)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(32, 13)
        Me.lblEmail.TabIndex = 43
        Me.lblEmail.Text = "Email"
        '
        'lblTaxCode
        '
        Me.lblTaxCode.AutoSize = True
        Me.lblTaxCode.Location = New System.Drawing.Point(370, 44)
        Me.lblTaxCode.Name = "lblTaxCode"
        Me.lblTaxCode.Size = New System.Drawing.Size(51, 13)
        Me.lblTaxCode.TabIndex = 42
        Me.lblTaxCode.Text = "Tax Code"
        '
        'lblPayeeName
        '
        Me.lblPayeeName.AutoSize = True
        Me.lblPayeeName.Location = New System.Drawing.Point(370, 20)
        Me.lblPayeeName.Name = "lblPayeeName"
        Me.lblPayeeName.Size = New System.Drawing.Size(67, 13)
        Me.lblPayeeName.TabIndex = 41
        Me.lblPayeeName.Text = "Payee Name"
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(6, 273)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(24, 13)
        Me.lblFax.TabIndex = 40
        Me.lblFax.Text = "Fax"
        '
        'lblTelephone
        '
        Me.lblTelephone.AutoSize = True
        Me.lblTelephone.Location = New System.Drawing.Point(6, 249)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(56, 13)
        Me.lblTelephone.TabIndex = 39
        Me.lblTelephone.Text = "Telephone"
        '
        'lblCountry
        '
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Location = New System.Drawing.Point(7, 221)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(43, 13)
        Me.lblCountry.TabIndex = 38
        Me.lblCountry.Text = "Country"
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(7, 173)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(68, 13)
        Me.lblState.TabIndex = 37
        Me.lblState.Text = "State/County"
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(7, 149)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(24, 13)
        Me.lblCity.TabIndex = 36
        Me.lblCity.Text = "City"
        '
        'txtSkype
        '
        Me.txtSkype.Location = New System.Drawing.Point(461, 101)
        Me.txtSkype.Name = "txtSkype"
        Me.txtSkype.Size = New System.Drawing.Size(206, 18)
        Me.txtSkype.TabIndex = 14
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(461, 77)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(206, 18)
        Me.txtEmail.TabIndex = 13
        '
        'txtTaxCode
        '
        Me.txtTaxCode.Location = New System.Drawing.Point(461, 41)
        Me.txtTaxCode.Name = "txtTaxCode"
        Me.txtTaxCode.Size = New System.Drawing.Size(206, 18)
        Me.txtTaxCode.TabIndex = 12
        '
        'txtChequePayableTo
        '
        Me.txtChequePayableTo.Location = New System.Drawing.Point(461, 17)
        Me.txtChequePayableTo.Name = "txtChequePayableTo"
        Me.txtChequePayableTo.Size = New System.Drawing.Size(206, 18)
        Me.txtChequePayableTo.TabIndex = 11
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(96, 270)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(206, 18)
        Me.txtFax.TabIndex = 10
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(96, 246)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(206, 18)
        Me.txtTelephone.TabIndex = 9
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(96, 218)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(160, 18)
        Me.txtCountry.TabIndex = 8
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(96, 194)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(115, 18)
        Me.txtZipCode.TabIndex = 7
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(96, 170)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(160, 18)
        Me.txtState.TabIndex = 6
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(96, 146)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(160, 18)
        Me.txtCity.TabIndex = 5
        '
        'txtAddress3
        '
        Me.txtAddress3.Location = New System.Drawing.Point(96, 122)
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Size = New System.Drawing.Size(206, 18)
        Me.txtAddress3.TabIndex = 4
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(96, 98)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(206, 18)
        Me.txtAddress2.TabIndex = 3
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(96, 74)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(206, 18)
        Me.txtAddress1.TabIndex = 2
        '
        'lblZipCode
        '
        Me.lblZipCode.AutoSize = True
        Me.lblZipCode.Location = New System.Drawing.Point(6, 197)
        Me.lblZipCode.Name = "lblZipCode"
        Me.lblZipCode.Size = New System.Drawing.Size(81, 13)
        Me.lblZipCode.TabIndex = 22
        Me.lblZipCode.Text = "Zip/Postal Code"
        '
        'lblAddress1
        '
        Me.lblAddress1.AutoSize = True
        Me.lblAddress1.Location = New System.Drawing.Point(7, 77)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Size = New System.Drawing.Size(45, 13)
        Me.lblAddress1.TabIndex = 19
        Me.lblAddress1.Text = "Address"
        '
        'grpNotes
        '
        Me.grpNotes.Controls.Add(Me.txtNotes)
        Me.grpNotes.Location = New System.Drawing.Point(337, 125)
        Me.grpNotes.Name = "grpNotes"
        Me.grpNotes.Size = New System.Drawing.Size(333, 167)
        Me.grpNotes.TabIndex = 18
        Me.grpNotes.TabStop = False
        Me.grpNotes.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Location = New System.Drawing.Point(3, 14)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(327, 150)
        Me.txtNotes.TabIndex = 15
        '
        'lblVendorId
        '
        Me.lblVendorId.AutoSize = True
        Me.lblVendorId.Location = New System.Drawing.Point(313, 7)
        Me.lblVendorId.Name = "lblVendorId"
        Me.lblVendorId.Size = New System.Drawing.Size(53, 13)
        Me.lblVendorId.TabIndex = 14
        Me.lblVendorId.Text = "Vendor Id"
        Me.lblVendorId.Visible = False
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(96, 17)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(206, 18)
        Me.txtCompanyName.TabIndex = 0
        '
        'lblVendorName
        '
        Me.lblVendorName.AutoSize = True
        Me.lblVendorName.Location = New System.Drawing.Point(6, 20)
        Me.lblVendorName.Name = "lblVendorName"
        Me.lblVendorName.Size = New System.Drawing.Size(71, 13)
        Me.lblVendorName.TabIndex = 1
        Me.lblVendorName.Text = "Vendor Name"
        '
        'txtVendorId
        '
        Me.txtVendorId.AutoSize = True
        Me.txtVendorId.Location = New System.Drawing.Point(374, 7)
        Me.txtVendorId.Name = "txtVendorId"
        Me.txtVendorId.Size = New System.Drawing.Size(13, 13)
        Me.txtVendorId.TabIndex = 0
        Me.txtVendorId.Text = "0"
        Me.txtVendorId.Visible = False
        '
        'grpEdit
        '
        Me.grpEdit.Controls.Add(Me.btnAddNewCancel)
        Me.grpEdit.Controls.Add(Me.btnEditSave)
        Me.grpEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEdit.Location = New System.Drawing.Point(0, 0)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(673, 43)
        Me.grpEdit.TabIndex = 23
        Me.grpEdit.TabStop = False
        Me.grpEdit.Text = "Edit"
        '
        'btnAddNewCancel
        '
        Me.btnAddNewCancel.Location = New System.Drawing.Point(300, 11)
        Me.btnAddNewCancel.Name = "btnAddNewCancel"
        Me.btnAddNewCancel.Size = New System.Drawing.Size(76, 25)
        Me.btnAddNewCancel.TabIndex = 1
        Me.btnAddNewCancel.Text = "Add New"
        Me.btnAddNewCancel.UseVisualStyleBackColor = True
        '
        'btnEditSave
        '
        Me.btnEditSave.Location = New System.Drawing.Point(405, 11)
        Me.btnEditSave.Name = "btnEditSave"
        Me.btnEditSave.Size = New System.Drawing.Size(76, 25)
        Me.btnEditSave.TabIndex = 0
        Me.btnEditSave.Text = "Edit"
        Me.btnEditSave.UseVisualStyleBackColor = True
        '
        'cmsXPTable2
        '
        Me.cmsXPTable2.Name = "cmsXPTable"
        Me.cmsXPTable2.Size = New System.Drawing.Size(61, 4)
        Me.cmsXPTable2.Text = "Print"
        '
        'frmProVendors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 600)
        Me.Controls.Add(Me.SplitContainer3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProVendors"
        Me.Text = "frmProScheduleListings"
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.HeaderStrip2.ResumeLayout(False)
        Me.HeaderStrip2.PerformLayout()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        Me.tscboShowListed.ResumeLayout(False)
        Me.tscboShowListed.PerformLayout()
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.Panel2.ResumeLayout(False)
        Me.SplitContainer8.ResumeLayout(False)
        Me.grpVendorInfo.ResumeLayout(False)
        Me.grpVendorInfo.PerformLayout()
        Me.grpNotes.ResumeLayout(False)
        Me.grpNotes.PerformLayout()
        Me.grpEdit.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip2 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents tmrUpdateSchedules As System.Windows.Forms.Timer
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents cmsXPTable As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tscboShowListed As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslAddEdit As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmsXPTable2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiShowListed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer8 As System.Windows.Forms.SplitContainer
    Friend WithEvents grpVendorInfo As System.Windows.Forms.GroupBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents lblVendorName As System.Windows.Forms.Label
    Friend WithEvents txtVendorId As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents grpEdit As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddNewCancel As System.Windows.Forms.Button
    Friend WithEvents btnEditSave As System.Windows.Forms.Button
    Friend WithEvents lblVendorId As System.Windows.Forms.Label
    Friend WithEvents grpNotes As System.Windows.Forms.GroupBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtTelephone As System.Windows.Forms.TextBox
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents lblZipCode As System.Windows.Forms.Label
    Friend WithEvents lblAddress1 As System.Windows.Forms.Label
    Friend WithEvents txtSkype As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtTaxCode As System.Windows.Forms.TextBox
    Friend WithEvents txtChequePayableTo As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblSkype As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblTaxCode As System.Windows.Forms.Label
    Friend WithEvents lblPayeeName As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents lblTelephone As System.Windows.Forms.Label
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents txtContactName As System.Windows.Forms.TextBox
    Friend WithEvents lblContactName As System.Windows.Forms.Label
End Class
