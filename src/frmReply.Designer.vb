<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReply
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
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tlpTop = New System.Windows.Forms.TableLayoutPanel
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTo = New System.Windows.Forms.TextBox
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtBodyText = New System.Windows.Forms.TextBox
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip1 = New System.Windows.Forms.Samples.HeaderStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer
        Me.tlpItemDetails = New System.Windows.Forms.TableLayoutPanel
        Me.lblItemTitle = New System.Windows.Forms.Label
        Me.lblItemNumber = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblStartPrice = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblEndPrice = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblDuration = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblShipping = New System.Windows.Forms.Label
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip4 = New System.Windows.Forms.Samples.HeaderStrip
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.tlpSendOptions = New System.Windows.Forms.TableLayoutPanel
        Me.radSendeBayMsgs = New System.Windows.Forms.RadioButton
        Me.radSendSMTP = New System.Windows.Forms.RadioButton
        Me.radSendBoth = New System.Windows.Forms.RadioButton
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip3 = New System.Windows.Forms.Samples.HeaderStrip
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.tlpMessageOptions = New System.Windows.Forms.TableLayoutPanel
        Me.chkCopySender = New System.Windows.Forms.CheckBox
        Me.chkMakePublic = New System.Windows.Forms.CheckBox
        Me.chkHideSender = New System.Windows.Forms.CheckBox
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.HeaderStrip2 = New System.Windows.Forms.Samples.HeaderStrip
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.tsbSetText5 = New System.Windows.Forms.ToolStripButton
        Me.tsbSetText4 = New System.Windows.Forms.ToolStripButton
        Me.tsbSetText3 = New System.Windows.Forms.ToolStripButton
        Me.tsbSetText2 = New System.Windows.Forms.ToolStripButton
        Me.tsbSetText1 = New System.Windows.Forms.ToolStripButton
        Me.rtbMessage = New System.Windows.Forms.RichTextBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbSend = New System.Windows.Forms.ToolStripButton
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.tlpTop.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.HeaderStrip1.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        Me.tlpItemDetails.SuspendLayout()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.Panel2.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        Me.HeaderStrip4.SuspendLayout()
        Me.tlpSendOptions.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.HeaderStrip3.SuspendLayout()
        Me.tlpMessageOptions.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.HeaderStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(792, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(792, 519)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(792, 544)
        Me.ToolStripContainer1.TabIndex = 1
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.LightBlue
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tlpTop)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(792, 519)
        Me.SplitContainer1.SplitterDistance = 102
        Me.SplitContainer1.TabIndex = 0
        '
        'tlpTop
        '
        Me.tlpTop.BackColor = System.Drawing.Color.PowderBlue
        Me.tlpTop.ColumnCount = 4
        Me.tlpTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.28395!))
        Me.tlpTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 82.71605!))
        Me.tlpTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.tlpTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 333.0!))
        Me.tlpTop.Controls.Add(Me.txtEmail, 3, 0)
        Me.tlpTop.Controls.Add(Me.Label9, 2, 0)
        Me.tlpTop.Controls.Add(Me.Label2, 0, 0)
        Me.tlpTop.Controls.Add(Me.txtTo, 1, 0)
        Me.tlpTop.Controls.Add(Me.txtSubject, 1, 1)
        Me.tlpTop.Controls.Add(Me.Label3, 0, 1)
        Me.tlpTop.Controls.Add(Me.Label8, 0, 2)
        Me.tlpTop.Controls.Add(Me.txtBodyText, 1, 2)
        Me.tlpTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpTop.Location = New System.Drawing.Point(0, 0)
        Me.tlpTop.Name = "tlpTop"
        Me.tlpTop.RowCount = 3
        Me.tlpTop.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpTop.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpTop.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpTop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpTop.Size = New System.Drawing.Size(792, 102)
        Me.tlpTop.TabIndex = 0
        '
        'txtEmail
        '
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtEmail.Enabled = False
        Me.txtEmail.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(461, 3)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(313, 20)
        Me.txtEmail.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(385, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "To Email"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "To..."
        '
        'txtTo
        '
        Me.txtTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtTo.Enabled = False
        Me.txtTo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTo.Location = New System.Drawing.Point(69, 3)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(310, 20)
        Me.txtTo.TabIndex = 2
        '
        'txtSubject
        '
        Me.tlpTop.SetColumnSpan(Me.txtSubject, 3)
        Me.txtSubject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSubject.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubject.Location = New System.Drawing.Point(69, 29)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(720, 20)
        Me.txtSubject.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Subject..."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Msg Body"
        '
        'txtBodyText
        '
        Me.tlpTop.SetColumnSpan(Me.txtBodyText, 3)
        Me.txtBodyText.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBodyText.Location = New System.Drawing.Point(69, 55)
        Me.txtBodyText.Multiline = True
        Me.txtBodyText.Name = "txtBodyText"
        Me.txtBodyText.Size = New System.Drawing.Size(720, 45)
        Me.txtBodyText.TabIndex = 5
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Size = New System.Drawing.Size(792, 413)
        Me.SplitContainer2.SplitterDistance = 223
        Me.SplitContainer2.TabIndex = 0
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
        Me.SplitContainer3.Panel1.Controls.Add(Me.HeaderStrip1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer3.Size = New System.Drawing.Size(223, 413)
        Me.SplitContainer3.SplitterDistance = 25
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 0
        '
        'HeaderStrip1
        '
        Me.HeaderStrip1.AutoSize = False
        Me.HeaderStrip1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip1.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1})
        Me.HeaderStrip1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip1.Name = "HeaderStrip1"
        Me.HeaderStrip1.Size = New System.Drawing.Size(223, 25)
        Me.HeaderStrip1.TabIndex = 0
        Me.HeaderStrip1.Text = "HeaderStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(97, 22)
        Me.ToolStripLabel1.Text = "Item Details"
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.SplitContainer7)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(223, 387)
        Me.SplitContainer5.SplitterDistance = 239
        Me.SplitContainer5.TabIndex = 0
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.tlpItemDetails)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.SplitContainer8)
        Me.SplitContainer7.Size = New System.Drawing.Size(223, 239)
        Me.SplitContainer7.SplitterDistance = 102
        Me.SplitContainer7.TabIndex = 1
        '
        'tlpItemDetails
        '
        Me.tlpItemDetails.BackColor = System.Drawing.Color.White
        Me.tlpItemDetails.ColumnCount = 4
        Me.tlpItemDetails.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.69955!))
        Me.tlpItemDetails.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.6278!))
        Me.tlpItemDetails.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpItemDetails.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpItemDetails.Controls.Add(Me.lblItemTitle, 0, 1)
        Me.tlpItemDetails.Controls.Add(Me.lblItemNumber, 0, 0)
        Me.tlpItemDetails.Controls.Add(Me.Label4, 0, 3)
        Me.tlpItemDetails.Controls.Add(Me.lblStartPrice, 1, 3)
        Me.tlpItemDetails.Controls.Add(Me.Label5, 0, 4)
        Me.tlpItemDetails.Controls.Add(Me.lblEndPrice, 1, 4)
        Me.tlpItemDetails.Controls.Add(Me.Label7, 2, 3)
        Me.tlpItemDetails.Controls.Add(Me.lblDuration, 3, 3)
        Me.tlpItemDetails.Controls.Add(Me.Label6, 0, 5)
        Me.tlpItemDetails.Controls.Add(Me.lblShipping, 1, 5)
        Me.tlpItemDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpItemDetails.Location = New System.Drawing.Point(0, 0)
        Me.tlpItemDetails.Name = "tlpItemDetails"
        Me.tlpItemDetails.RowCount = 10
        Me.tlpItemDetails.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpItemDetails.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpItemDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpItemDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpItemDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpItemDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpItemDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpItemDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpItemDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpItemDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpItemDetails.Size = New System.Drawing.Size(223, 102)
        Me.tlpItemDetails.TabIndex = 0
        '
        'lblItemTitle
        '
        Me.lblItemTitle.AutoSize = True
        Me.tlpItemDetails.SetColumnSpan(Me.lblItemTitle, 4)
        Me.lblItemTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItemTitle.Location = New System.Drawing.Point(3, 13)
        Me.lblItemTitle.Name = "lblItemTitle"
        Me.lblItemTitle.Size = New System.Drawing.Size(27, 13)
        Me.lblItemTitle.TabIndex = 1
        Me.lblItemTitle.Text = "Title"
        Me.lblItemTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblItemNumber
        '
        Me.lblItemNumber.AutoSize = True
        Me.tlpItemDetails.SetColumnSpan(Me.lblItemNumber, 4)
        Me.lblItemNumber.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItemNumber.Location = New System.Drawing.Point(3, 0)
        Me.lblItemNumber.Name = "lblItemNumber"
        Me.lblItemNumber.Size = New System.Drawing.Size(40, 13)
        Me.lblItemNumber.TabIndex = 0
        Me.lblItemNumber.Text = "Item #"
        Me.lblItemNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Start Price"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStartPrice
        '
        Me.lblStartPrice.AutoSize = True
        Me.lblStartPrice.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartPrice.Location = New System.Drawing.Point(67, 46)
        Me.lblStartPrice.Name = "lblStartPrice"
        Me.lblStartPrice.Size = New System.Drawing.Size(35, 13)
        Me.lblStartPrice.TabIndex = 3
        Me.lblStartPrice.Text = "$1.00"
        Me.lblStartPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "End Price"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Visible = False
        '
        'lblEndPrice
        '
        Me.lblEndPrice.AutoSize = True
        Me.lblEndPrice.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndPrice.Location = New System.Drawing.Point(67, 66)
        Me.lblEndPrice.Name = "lblEndPrice"
        Me.lblEndPrice.Size = New System.Drawing.Size(35, 13)
        Me.lblEndPrice.TabIndex = 5
        Me.lblEndPrice.Text = "$1.00"
        Me.lblEndPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEndPrice.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(113, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Duration"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDuration
        '
        Me.lblDuration.AutoSize = True
        Me.lblDuration.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuration.Location = New System.Drawing.Point(169, 46)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(13, 13)
        Me.lblDuration.TabIndex = 7
        Me.lblDuration.Text = "7"
        Me.lblDuration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Shipping"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Visible = False
        '
        'lblShipping
        '
        Me.lblShipping.AutoSize = True
        Me.lblShipping.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShipping.Location = New System.Drawing.Point(67, 86)
        Me.lblShipping.Name = "lblShipping"
        Me.lblShipping.Size = New System.Drawing.Size(35, 13)
        Me.lblShipping.TabIndex = 9
        Me.lblShipping.Text = "$1.00"
        Me.lblShipping.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblShipping.Visible = False
        '
        'SplitContainer8
        '
        Me.SplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer8.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer8.IsSplitterFixed = True
        Me.SplitContainer8.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.Controls.Add(Me.HeaderStrip4)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer8.Panel2.Controls.Add(Me.tlpSendOptions)
        Me.SplitContainer8.Size = New System.Drawing.Size(223, 133)
        Me.SplitContainer8.SplitterDistance = 25
        Me.SplitContainer8.SplitterWidth = 1
        Me.SplitContainer8.TabIndex = 0
        '
        'HeaderStrip4
        '
        Me.HeaderStrip4.AutoSize = False
        Me.HeaderStrip4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip4.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel4})
        Me.HeaderStrip4.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip4.Name = "HeaderStrip4"
        Me.HeaderStrip4.Size = New System.Drawing.Size(223, 25)
        Me.HeaderStrip4.TabIndex = 2
        Me.HeaderStrip4.Text = "Send Options"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripLabel4.Text = "Send Options"
        '
        'tlpSendOptions
        '
        Me.tlpSendOptions.ColumnCount = 4
        Me.tlpSendOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSendOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSendOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSendOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSendOptions.Controls.Add(Me.radSendeBayMsgs, 1, 1)
        Me.tlpSendOptions.Controls.Add(Me.radSendSMTP, 1, 2)
        Me.tlpSendOptions.Controls.Add(Me.radSendBoth, 1, 3)
        Me.tlpSendOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSendOptions.Location = New System.Drawing.Point(0, 0)
        Me.tlpSendOptions.Name = "tlpSendOptions"
        Me.tlpSendOptions.RowCount = 5
        Me.tlpSendOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSendOptions.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSendOptions.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSendOptions.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSendOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSendOptions.Size = New System.Drawing.Size(223, 107)
        Me.tlpSendOptions.TabIndex = 1
        '
        'radSendeBayMsgs
        '
        Me.radSendeBayMsgs.AutoSize = True
        Me.radSendeBayMsgs.Checked = True
        Me.tlpSendOptions.SetColumnSpan(Me.radSendeBayMsgs, 2)
        Me.radSendeBayMsgs.Location = New System.Drawing.Point(58, 22)
        Me.radSendeBayMsgs.Name = "radSendeBayMsgs"
        Me.radSendeBayMsgs.Size = New System.Drawing.Size(100, 17)
        Me.radSendeBayMsgs.TabIndex = 0
        Me.radSendeBayMsgs.TabStop = True
        Me.radSendeBayMsgs.Text = "eBay Messages"
        Me.radSendeBayMsgs.UseVisualStyleBackColor = True
        '
        'radSendSMTP
        '
        Me.radSendSMTP.AutoSize = True
        Me.tlpSendOptions.SetColumnSpan(Me.radSendSMTP, 2)
        Me.radSendSMTP.Location = New System.Drawing.Point(58, 45)
        Me.radSendSMTP.Name = "radSendSMTP"
        Me.radSendSMTP.Size = New System.Drawing.Size(106, 17)
        Me.radSendSMTP.TabIndex = 1
        Me.radSendSMTP.Text = "SMTP Messages"
        Me.radSendSMTP.UseVisualStyleBackColor = True
        '
        'radSendBoth
        '
        Me.radSendBoth.AutoSize = True
        Me.tlpSendOptions.SetColumnSpan(Me.radSendBoth, 2)
        Me.radSendBoth.Location = New System.Drawing.Point(58, 68)
        Me.radSendBoth.Name = "radSendBoth"
        Me.radSendBoth.Size = New System.Drawing.Size(47, 17)
        Me.radSendBoth.TabIndex = 2
        Me.radSendBoth.Text = "Both"
        Me.radSendBoth.UseVisualStyleBackColor = True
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
        Me.SplitContainer6.Panel1.Controls.Add(Me.HeaderStrip3)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer6.Panel2.Controls.Add(Me.tlpMessageOptions)
        Me.SplitContainer6.Size = New System.Drawing.Size(223, 144)
        Me.SplitContainer6.SplitterDistance = 25
        Me.SplitContainer6.SplitterWidth = 1
        Me.SplitContainer6.TabIndex = 0
        '
        'HeaderStrip3
        '
        Me.HeaderStrip3.AutoSize = False
        Me.HeaderStrip3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip3.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3})
        Me.HeaderStrip3.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip3.Name = "HeaderStrip3"
        Me.HeaderStrip3.Size = New System.Drawing.Size(223, 25)
        Me.HeaderStrip3.TabIndex = 1
        Me.HeaderStrip3.Text = "HeaderStrip3"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(141, 22)
        Me.ToolStripLabel3.Text = "Message Options"
        '
        'tlpMessageOptions
        '
        Me.tlpMessageOptions.ColumnCount = 4
        Me.tlpMessageOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMessageOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpMessageOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpMessageOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMessageOptions.Controls.Add(Me.chkCopySender, 1, 1)
        Me.tlpMessageOptions.Controls.Add(Me.chkMakePublic, 1, 2)
        Me.tlpMessageOptions.Controls.Add(Me.chkHideSender, 1, 3)
        Me.tlpMessageOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMessageOptions.Location = New System.Drawing.Point(0, 0)
        Me.tlpMessageOptions.Name = "tlpMessageOptions"
        Me.tlpMessageOptions.RowCount = 5
        Me.tlpMessageOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMessageOptions.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMessageOptions.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMessageOptions.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMessageOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMessageOptions.Size = New System.Drawing.Size(223, 118)
        Me.tlpMessageOptions.TabIndex = 0
        '
        'chkCopySender
        '
        Me.chkCopySender.AutoSize = True
        Me.tlpMessageOptions.SetColumnSpan(Me.chkCopySender, 2)
        Me.chkCopySender.Location = New System.Drawing.Point(55, 27)
        Me.chkCopySender.Name = "chkCopySender"
        Me.chkCopySender.Size = New System.Drawing.Size(87, 17)
        Me.chkCopySender.TabIndex = 0
        Me.chkCopySender.Text = "Copy Sender"
        Me.chkCopySender.UseVisualStyleBackColor = True
        '
        'chkMakePublic
        '
        Me.chkMakePublic.AutoSize = True
        Me.tlpMessageOptions.SetColumnSpan(Me.chkMakePublic, 2)
        Me.chkMakePublic.Location = New System.Drawing.Point(55, 50)
        Me.chkMakePublic.Name = "chkMakePublic"
        Me.chkMakePublic.Size = New System.Drawing.Size(85, 17)
        Me.chkMakePublic.TabIndex = 1
        Me.chkMakePublic.Text = "Make Public"
        Me.chkMakePublic.UseVisualStyleBackColor = True
        '
        'chkHideSender
        '
        Me.chkHideSender.AutoSize = True
        Me.tlpMessageOptions.SetColumnSpan(Me.chkHideSender, 2)
        Me.chkHideSender.Location = New System.Drawing.Point(55, 73)
        Me.chkHideSender.Name = "chkHideSender"
        Me.chkHideSender.Size = New System.Drawing.Size(113, 17)
        Me.chkHideSender.TabIndex = 2
        Me.chkHideSender.Text = "Hide Sender Email"
        Me.chkHideSender.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.IsSplitterFixed = True
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.HeaderStrip2)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.rtbMessage)
        Me.SplitContainer4.Size = New System.Drawing.Size(565, 413)
        Me.SplitContainer4.SplitterDistance = 25
        Me.SplitContainer4.SplitterWidth = 1
        Me.SplitContainer4.TabIndex = 0
        '
        'HeaderStrip2
        '
        Me.HeaderStrip2.AutoSize = False
        Me.HeaderStrip2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderStrip2.ForeColor = System.Drawing.Color.White
        Me.HeaderStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.tsbSetText5, Me.tsbSetText4, Me.tsbSetText3, Me.tsbSetText2, Me.tsbSetText1})
        Me.HeaderStrip2.Location = New System.Drawing.Point(0, 0)
        Me.HeaderStrip2.Name = "HeaderStrip2"
        Me.HeaderStrip2.Size = New System.Drawing.Size(565, 25)
        Me.HeaderStrip2.TabIndex = 1
        Me.HeaderStrip2.Text = "HeaderStrip2"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(77, 22)
        Me.ToolStripLabel2.Text = "Message"
        '
        'tsbSetText5
        '
        Me.tsbSetText5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSetText5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSetText5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSetText5.Name = "tsbSetText5"
        Me.tsbSetText5.Size = New System.Drawing.Size(54, 22)
        Me.tsbSetText5.Text = "SetText5"
        '
        'tsbSetText4
        '
        Me.tsbSetText4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSetText4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSetText4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSetText4.Name = "tsbSetText4"
        Me.tsbSetText4.Size = New System.Drawing.Size(54, 22)
        Me.tsbSetText4.Text = "SetText4"
        '
        'tsbSetText3
        '
        Me.tsbSetText3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSetText3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSetText3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSetText3.Name = "tsbSetText3"
        Me.tsbSetText3.Size = New System.Drawing.Size(54, 22)
        Me.tsbSetText3.Text = "SetText3"
        '
        'tsbSetText2
        '
        Me.tsbSetText2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSetText2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSetText2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSetText2.Name = "tsbSetText2"
        Me.tsbSetText2.Size = New System.Drawing.Size(54, 22)
        Me.tsbSetText2.Text = "SetText2"
        '
        'tsbSetText1
        '
        Me.tsbSetText1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSetText1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSetText1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSetText1.Name = "tsbSetText1"
        Me.tsbSetText1.Size = New System.Drawing.Size(54, 22)
        Me.tsbSetText1.Text = "SetText1"
        '
        'rtbMessage
        '
        Me.rtbMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbMessage.Location = New System.Drawing.Point(0, 0)
        Me.rtbMessage.Name = "rtbMessage"
        Me.rtbMessage.Size = New System.Drawing.Size(565, 387)
        Me.rtbMessage.TabIndex = 0
        Me.rtbMessage.Text = ""
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSend})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(47, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tsbSend
        '
        Me.tsbSend.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSend.Name = "tsbSend"
        Me.tsbSend.Size = New System.Drawing.Size(35, 22)
        Me.tsbSend.Text = "Send"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBox1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBox2, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.CheckBox1, 2)
        Me.CheckBox1.Location = New System.Drawing.Point(23, 23)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(87, 14)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Copy Sender"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.CheckBox2, 2)
        Me.CheckBox2.Location = New System.Drawing.Point(23, 43)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(85, 14)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Make Public"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(25, 81)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(113, 17)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "Hide Sender Email"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'frmReply
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frmReply"
        Me.Text = "frmReply"
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.tlpTop.ResumeLayout(False)
        Me.tlpTop.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.HeaderStrip1.ResumeLayout(False)
        Me.HeaderStrip1.PerformLayout()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.ResumeLayout(False)
        Me.tlpItemDetails.ResumeLayout(False)
        Me.tlpItemDetails.PerformLayout()
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.Panel2.ResumeLayout(False)
        Me.SplitContainer8.ResumeLayout(False)
        Me.HeaderStrip4.ResumeLayout(False)
        Me.HeaderStrip4.PerformLayout()
        Me.tlpSendOptions.ResumeLayout(False)
        Me.tlpSendOptions.PerformLayout()
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        Me.HeaderStrip3.ResumeLayout(False)
        Me.HeaderStrip3.PerformLayout()
        Me.tlpMessageOptions.ResumeLayout(False)
        Me.tlpMessageOptions.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.HeaderStrip2.ResumeLayout(False)
        Me.HeaderStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents tlpTop As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents tlpItemDetails As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblItemNumber As System.Windows.Forms.Label
    Friend WithEvents lblItemTitle As System.Windows.Forms.Label
    Friend WithEvents rtbMessage As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip1 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip2 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbSetText1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSetText5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSetText4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSetText3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSetText2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblStartPrice As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblEndPrice As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblShipping As System.Windows.Forms.Label
    Friend WithEvents tsbSend As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip3 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tlpMessageOptions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkCopySender As System.Windows.Forms.CheckBox
    Friend WithEvents chkMakePublic As System.Windows.Forms.CheckBox
    Friend WithEvents chkHideSender As System.Windows.Forms.CheckBox
    Friend WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer8 As System.Windows.Forms.SplitContainer
    Friend WithEvents HeaderStrip4 As System.Windows.Forms.Samples.HeaderStrip
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tlpSendOptions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents radSendeBayMsgs As System.Windows.Forms.RadioButton
    Friend WithEvents radSendSMTP As System.Windows.Forms.RadioButton
    Friend WithEvents radSendBoth As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBodyText As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
