<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListingPreview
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListingPreview))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.grpShipToLocations = New System.Windows.Forms.GroupBox
        Me.lstShipToLocations = New System.Windows.Forms.ListBox
        Me.grpListingDetails = New System.Windows.Forms.GroupBox
        Me.lBuyNowPrice = New System.Windows.Forms.Label
        Me.lblBinPrice = New System.Windows.Forms.Label
        Me.lLocation = New System.Windows.Forms.Label
        Me.lblItemLocation = New System.Windows.Forms.Label
        Me.lDuration = New System.Windows.Forms.Label
        Me.lblListingDuration = New System.Windows.Forms.Label
        Me.lReservePrice = New System.Windows.Forms.Label
        Me.lblReservePrice = New System.Windows.Forms.Label
        Me.lStartingBid = New System.Windows.Forms.Label
        Me.lblStartingBid = New System.Windows.Forms.Label
        Me.grpShipping = New System.Windows.Forms.GroupBox
        Me.ShipTable = New XPTable.Models.Table
        Me.ColumnModel2 = New XPTable.Models.ColumnModel()
        Me.TableModel2 = New XPTable.Models.TableModel()
        Me.grpCategories = New System.Windows.Forms.GroupBox
        Me.lSecondaryCategory = New System.Windows.Forms.Label
        Me.lSecondaryCatId = New System.Windows.Forms.Label
        Me.lblSecondaryCategory = New System.Windows.Forms.Label
        Me.lPrimaryCategory = New System.Windows.Forms.Label
        Me.lPrimaryCatId = New System.Windows.Forms.Label
        Me.lblPrimaryCategory = New System.Windows.Forms.Label
        Me.grpGallery = New System.Windows.Forms.GroupBox
        Me.picGallery = New System.Windows.Forms.PictureBox
        Me.grpListingMain = New System.Windows.Forms.GroupBox
        Me.lSubtitle = New System.Windows.Forms.Label
        Me.lTitle = New System.Windows.Forms.Label
        Me.lblItemTitle = New System.Windows.Forms.Label
        Me.lblSubTitle = New System.Windows.Forms.Label
        Me.grpFees = New System.Windows.Forms.GroupBox
        Me.lblFeeTotal = New System.Windows.Forms.Label
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel()
        Me.TableModel1 = New XPTable.Models.TableModel()
        Me.txtTotalFee = New System.Windows.Forms.Label
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.lblQuantity = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.grpShipToLocations.SuspendLayout()
        Me.grpListingDetails.SuspendLayout()
        Me.grpShipping.SuspendLayout()
        CType(Me.ShipTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCategories.SuspendLayout()
        Me.grpGallery.SuspendLayout()
        CType(Me.picGallery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpListingMain.SuspendLayout()
        Me.grpFees.SuspendLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.grpShipToLocations)
        Me.SplitContainer1.Panel1.Controls.Add(Me.grpListingDetails)
        Me.SplitContainer1.Panel1.Controls.Add(Me.grpShipping)
        Me.SplitContainer1.Panel1.Controls.Add(Me.grpCategories)
        Me.SplitContainer1.Panel1.Controls.Add(Me.grpGallery)
        Me.SplitContainer1.Panel1.Controls.Add(Me.grpListingMain)
        Me.SplitContainer1.Panel1.Controls.Add(Me.grpFees)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer1.Size = New System.Drawing.Size(792, 566)
        Me.SplitContainer1.SplitterDistance = 296
        Me.SplitContainer1.TabIndex = 0
        '
        'grpShipToLocations
        '
        Me.grpShipToLocations.Controls.Add(Me.lstShipToLocations)
        Me.grpShipToLocations.Location = New System.Drawing.Point(349, 194)
        Me.grpShipToLocations.Name = "grpShipToLocations"
        Me.grpShipToLocations.Size = New System.Drawing.Size(288, 99)
        Me.grpShipToLocations.TabIndex = 11
        Me.grpShipToLocations.TabStop = False
        Me.grpShipToLocations.Text = "Ship to Locations"
        '
        'lstShipToLocations
        '
        Me.lstShipToLocations.FormattingEnabled = True
        Me.lstShipToLocations.Location = New System.Drawing.Point(6, 20)
        Me.lstShipToLocations.MultiColumn = True
        Me.lstShipToLocations.Name = "lstShipToLocations"
        Me.lstShipToLocations.Size = New System.Drawing.Size(275, 69)
        Me.lstShipToLocations.TabIndex = 0
        '
        'grpListingDetails
        '
        Me.grpListingDetails.Controls.Add(Me.lblQuantity)
        Me.grpListingDetails.Controls.Add(Me.Label1)
        Me.grpListingDetails.Controls.Add(Me.lBuyNowPrice)
        Me.grpListingDetails.Controls.Add(Me.lblBinPrice)
        Me.grpListingDetails.Controls.Add(Me.lLocation)
        Me.grpListingDetails.Controls.Add(Me.lblItemLocation)
        Me.grpListingDetails.Controls.Add(Me.lDuration)
        Me.grpListingDetails.Controls.Add(Me.lblListingDuration)
        Me.grpListingDetails.Controls.Add(Me.lReservePrice)
        Me.grpListingDetails.Controls.Add(Me.lblReservePrice)
        Me.grpListingDetails.Controls.Add(Me.lStartingBid)
        Me.grpListingDetails.Controls.Add(Me.lblStartingBid)
        Me.grpListingDetails.Location = New System.Drawing.Point(199, 57)
        Me.grpListingDetails.Name = "grpListingDetails"
        Me.grpListingDetails.Size = New System.Drawing.Size(440, 65)
        Me.grpListingDetails.TabIndex = 10
        Me.grpListingDetails.TabStop = False
        Me.grpListingDetails.Text = "Listing Details"
        '
        'lBuyNowPrice
        '
        Me.lBuyNowPrice.AutoSize = True
        Me.lBuyNowPrice.Location = New System.Drawing.Point(240, 15)
        Me.lBuyNowPrice.Name = "lBuyNowPrice"
        Me.lBuyNowPrice.Size = New System.Drawing.Size(19, 13)
        Me.lBuyNowPrice.TabIndex = 13
        Me.lBuyNowPrice.Text = "-.--"
        '
        'lblBinPrice
        '
        Me.lblBinPrice.Location = New System.Drawing.Point(151, 15)
        Me.lblBinPrice.Name = "lblBinPrice"
        Me.lblBinPrice.Size = New System.Drawing.Size(83, 15)
        Me.lblBinPrice.TabIndex = 12
        Me.lblBinPrice.Text = "Buy Now Price"
        Me.lblBinPrice.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lLocation
        '
        Me.lLocation.AutoSize = True
        Me.lLocation.Location = New System.Drawing.Point(339, 40)
        Me.lLocation.Name = "lLocation"
        Me.lLocation.Size = New System.Drawing.Size(52, 13)
        Me.lLocation.TabIndex = 11
        Me.lLocation.Text = "None Set"
        '
        'lblItemLocation
        '
        Me.lblItemLocation.Location = New System.Drawing.Point(254, 40)
        Me.lblItemLocation.Name = "lblItemLocation"
        Me.lblItemLocation.Size = New System.Drawing.Size(79, 15)
        Me.lblItemLocation.TabIndex = 10
        Me.lblItemLocation.Text = "Item Location"
        Me.lblItemLocation.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lDuration
        '
        Me.lDuration.AutoSize = True
        Me.lDuration.Location = New System.Drawing.Point(380, 15)
        Me.lDuration.Name = "lDuration"
        Me.lDuration.Size = New System.Drawing.Size(52, 13)
        Me.lDuration.TabIndex = 9
        Me.lDuration.Text = "None Set"
        '
        'lblListingDuration
        '
        Me.lblListingDuration.Location = New System.Drawing.Point(307, 15)
        Me.lblListingDuration.Name = "lblListingDuration"
        Me.lblListingDuration.Size = New System.Drawing.Size(66, 15)
        Me.lblListingDuration.TabIndex = 8
        Me.lblListingDuration.Text = "Duration"
        Me.lblListingDuration.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lReservePrice
        '
        Me.lReservePrice.AutoSize = True
        Me.lReservePrice.Location = New System.Drawing.Point(78, 30)
        Me.lReservePrice.Name = "lReservePrice"
        Me.lReservePrice.Size = New System.Drawing.Size(19, 13)
        Me.lReservePrice.TabIndex = 7
        Me.lReservePrice.Text = "-.--"
        '
        'lblReservePrice
        '
        Me.lblReservePrice.Location = New System.Drawing.Point(5, 30)
        Me.lblReservePrice.Name = "lblReservePrice"
        Me.lblReservePrice.Size = New System.Drawing.Size(66, 15)
        Me.lblReservePrice.TabIndex = 6
        Me.lblReservePrice.Text = "Reserve Price"
        Me.lblReservePrice.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lStartingBid
        '
        Me.lStartingBid.AutoSize = True
        Me.lStartingBid.Location = New System.Drawing.Point(78, 15)
        Me.lStartingBid.Name = "lStartingBid"
        Me.lStartingBid.Size = New System.Drawing.Size(19, 13)
        Me.lStartingBid.TabIndex = 5
        Me.lStartingBid.Text = "-.--"
        '
        'lblStartingBid
        '
        Me.lblStartingBid.Location = New System.Drawing.Point(5, 15)
        Me.lblStartingBid.Name = "lblStartingBid"
        Me.lblStartingBid.Size = New System.Drawing.Size(66, 15)
        Me.lblStartingBid.TabIndex = 4
        Me.lblStartingBid.Text = "Starting Bid"
        Me.lblStartingBid.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grpShipping
        '
        Me.grpShipping.Controls.Add(Me.ShipTable)
        Me.grpShipping.Location = New System.Drawing.Point(3, 193)
        Me.grpShipping.Name = "grpShipping"
        Me.grpShipping.Size = New System.Drawing.Size(338, 100)
        Me.grpShipping.TabIndex = 10
        Me.grpShipping.TabStop = False
        Me.grpShipping.Text = "Shipping"
        '
        'ShipTable
        '
        Me.ShipTable.ColumnModel = Me.ColumnModel2
        Me.ShipTable.Location = New System.Drawing.Point(10, 18)
        Me.ShipTable.Name = "ShipTable"
        Me.ShipTable.Size = New System.Drawing.Size(317, 76)
        Me.ShipTable.TabIndex = 0
        Me.ShipTable.TableModel = Me.TableModel2
        Me.ShipTable.Text = "Table1"
        '
        'grpCategories
        '
        Me.grpCategories.Controls.Add(Me.lSecondaryCategory)
        Me.grpCategories.Controls.Add(Me.lSecondaryCatId)
        Me.grpCategories.Controls.Add(Me.lblSecondaryCategory)
        Me.grpCategories.Controls.Add(Me.lPrimaryCategory)
        Me.grpCategories.Controls.Add(Me.lPrimaryCatId)
        Me.grpCategories.Controls.Add(Me.lblPrimaryCategory)
        Me.grpCategories.Location = New System.Drawing.Point(198, 125)
        Me.grpCategories.Name = "grpCategories"
        Me.grpCategories.Size = New System.Drawing.Size(440, 65)
        Me.grpCategories.TabIndex = 9
        Me.grpCategories.TabStop = False
        Me.grpCategories.Text = "Categories"
        '
        'lSecondaryCategory
        '
        Me.lSecondaryCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lSecondaryCategory.Location = New System.Drawing.Point(173, 36)
        Me.lSecondaryCategory.Name = "lSecondaryCategory"
        Me.lSecondaryCategory.Size = New System.Drawing.Size(260, 26)
        Me.lSecondaryCategory.TabIndex = 11
        Me.lSecondaryCategory.Text = "Not Set"
        Me.lSecondaryCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lSecondaryCatId
        '
        Me.lSecondaryCatId.Location = New System.Drawing.Point(117, 43)
        Me.lSecondaryCatId.Name = "lSecondaryCatId"
        Me.lSecondaryCatId.Size = New System.Drawing.Size(51, 13)
        Me.lSecondaryCatId.TabIndex = 10
        Me.lSecondaryCatId.Text = "Not Set"
        Me.lSecondaryCatId.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSecondaryCategory
        '
        Me.lblSecondaryCategory.Location = New System.Drawing.Point(6, 43)
        Me.lblSecondaryCategory.Name = "lblSecondaryCategory"
        Me.lblSecondaryCategory.Size = New System.Drawing.Size(105, 15)
        Me.lblSecondaryCategory.TabIndex = 9
        Me.lblSecondaryCategory.Text = "Secondary Category"
        Me.lblSecondaryCategory.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lPrimaryCategory
        '
        Me.lPrimaryCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lPrimaryCategory.Location = New System.Drawing.Point(174, 8)
        Me.lPrimaryCategory.Name = "lPrimaryCategory"
        Me.lPrimaryCategory.Size = New System.Drawing.Size(260, 26)
        Me.lPrimaryCategory.TabIndex = 8
        Me.lPrimaryCategory.Text = "Not Set"
        Me.lPrimaryCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lPrimaryCatId
        '
        Me.lPrimaryCatId.Location = New System.Drawing.Point(117, 16)
        Me.lPrimaryCatId.Name = "lPrimaryCatId"
        Me.lPrimaryCatId.Size = New System.Drawing.Size(51, 13)
        Me.lPrimaryCatId.TabIndex = 7
        Me.lPrimaryCatId.Text = "Not Set"
        Me.lPrimaryCatId.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPrimaryCategory
        '
        Me.lblPrimaryCategory.Location = New System.Drawing.Point(6, 16)
        Me.lblPrimaryCategory.Name = "lblPrimaryCategory"
        Me.lblPrimaryCategory.Size = New System.Drawing.Size(105, 15)
        Me.lblPrimaryCategory.TabIndex = 6
        Me.lblPrimaryCategory.Text = "Primary Category"
        Me.lblPrimaryCategory.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grpGallery
        '
        Me.grpGallery.Controls.Add(Me.picGallery)
        Me.grpGallery.Location = New System.Drawing.Point(645, 5)
        Me.grpGallery.Name = "grpGallery"
        Me.grpGallery.Size = New System.Drawing.Size(144, 173)
        Me.grpGallery.TabIndex = 8
        Me.grpGallery.TabStop = False
        Me.grpGallery.Text = "Gallery Picture"
        '
        'picGallery
        '
        Me.picGallery.BackColor = System.Drawing.Color.White
        Me.picGallery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGallery.Location = New System.Drawing.Point(12, 35)
        Me.picGallery.Name = "picGallery"
        Me.picGallery.Size = New System.Drawing.Size(120, 120)
        Me.picGallery.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picGallery.TabIndex = 0
        Me.picGallery.TabStop = False
        '
        'grpListingMain
        '
        Me.grpListingMain.Controls.Add(Me.lSubtitle)
        Me.grpListingMain.Controls.Add(Me.lTitle)
        Me.grpListingMain.Controls.Add(Me.lblItemTitle)
        Me.grpListingMain.Controls.Add(Me.lblSubTitle)
        Me.grpListingMain.Location = New System.Drawing.Point(198, 5)
        Me.grpListingMain.Name = "grpListingMain"
        Me.grpListingMain.Size = New System.Drawing.Size(441, 49)
        Me.grpListingMain.TabIndex = 7
        Me.grpListingMain.TabStop = False
        Me.grpListingMain.Text = "Title and Subtitle"
        '
        'lSubtitle
        '
        Me.lSubtitle.AutoSize = True
        Me.lSubtitle.Location = New System.Drawing.Point(79, 32)
        Me.lSubtitle.Name = "lSubtitle"
        Me.lSubtitle.Size = New System.Drawing.Size(52, 13)
        Me.lSubtitle.TabIndex = 3
        Me.lSubtitle.Text = "None Set"
        '
        'lTitle
        '
        Me.lTitle.AutoSize = True
        Me.lTitle.Location = New System.Drawing.Point(79, 17)
        Me.lTitle.Name = "lTitle"
        Me.lTitle.Size = New System.Drawing.Size(52, 13)
        Me.lTitle.TabIndex = 2
        Me.lTitle.Text = "None Set"
        '
        'lblItemTitle
        '
        Me.lblItemTitle.Location = New System.Drawing.Point(6, 17)
        Me.lblItemTitle.Name = "lblItemTitle"
        Me.lblItemTitle.Size = New System.Drawing.Size(66, 15)
        Me.lblItemTitle.TabIndex = 0
        Me.lblItemTitle.Text = "Item Title"
        Me.lblItemTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSubTitle
        '
        Me.lblSubTitle.Location = New System.Drawing.Point(6, 30)
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.Size = New System.Drawing.Size(66, 15)
        Me.lblSubTitle.TabIndex = 1
        Me.lblSubTitle.Text = "Subtitle"
        Me.lblSubTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grpFees
        '
        Me.grpFees.Controls.Add(Me.lblFeeTotal)
        Me.grpFees.Controls.Add(Me.XPTable)
        Me.grpFees.Controls.Add(Me.txtTotalFee)
        Me.grpFees.Location = New System.Drawing.Point(3, 5)
        Me.grpFees.Name = "grpFees"
        Me.grpFees.Size = New System.Drawing.Size(189, 185)
        Me.grpFees.TabIndex = 6
        Me.grpFees.TabStop = False
        Me.grpFees.Text = "Listing Fees"
        '
        'lblFeeTotal
        '
        Me.lblFeeTotal.Location = New System.Drawing.Point(7, 157)
        Me.lblFeeTotal.Name = "lblFeeTotal"
        Me.lblFeeTotal.Size = New System.Drawing.Size(67, 15)
        Me.lblFeeTotal.TabIndex = 4
        Me.lblFeeTotal.Text = "Total"
        Me.lblFeeTotal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'XPTable
        '
        Me.XPTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.Location = New System.Drawing.Point(6, 19)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(177, 135)
        Me.XPTable.TabIndex = 1
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'txtTotalFee
        '
        Me.txtTotalFee.Location = New System.Drawing.Point(80, 157)
        Me.txtTotalFee.Name = "txtTotalFee"
        Me.txtTotalFee.Size = New System.Drawing.Size(102, 15)
        Me.txtTotalFee.TabIndex = 3
        Me.txtTotalFee.Text = "Label1"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowNavigation = False
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(792, 266)
        Me.WebBrowser1.TabIndex = 12
        '
        'lblQuantity
        '
        Me.lblQuantity.AutoSize = True
        Me.lblQuantity.Location = New System.Drawing.Point(78, 47)
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Size = New System.Drawing.Size(13, 13)
        Me.lblQuantity.TabIndex = 15
        Me.lblQuantity.Text = "1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 15)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Quantity"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmListingPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmListingPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listing Preview"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.grpShipToLocations.ResumeLayout(False)
        Me.grpListingDetails.ResumeLayout(False)
        Me.grpListingDetails.PerformLayout()
        Me.grpShipping.ResumeLayout(False)
        CType(Me.ShipTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCategories.ResumeLayout(False)
        Me.grpGallery.ResumeLayout(False)
        CType(Me.picGallery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpListingMain.ResumeLayout(False)
        Me.grpListingMain.PerformLayout()
        Me.grpFees.ResumeLayout(False)
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lSubtitle As System.Windows.Forms.Label
    Friend WithEvents lTitle As System.Windows.Forms.Label
    Friend WithEvents lblSubTitle As System.Windows.Forms.Label
    Friend WithEvents lblItemTitle As System.Windows.Forms.Label
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents txtTotalFee As System.Windows.Forms.Label
    Friend WithEvents lblFeeTotal As System.Windows.Forms.Label
    Friend WithEvents grpFees As System.Windows.Forms.GroupBox
    Friend WithEvents grpCategories As System.Windows.Forms.GroupBox
    Friend WithEvents grpGallery As System.Windows.Forms.GroupBox
    Friend WithEvents grpListingMain As System.Windows.Forms.GroupBox
    Friend WithEvents grpShipping As System.Windows.Forms.GroupBox
    Friend WithEvents grpListingDetails As System.Windows.Forms.GroupBox
    Friend WithEvents lBuyNowPrice As System.Windows.Forms.Label
    Friend WithEvents lblBinPrice As System.Windows.Forms.Label
    Friend WithEvents lLocation As System.Windows.Forms.Label
    Friend WithEvents lblItemLocation As System.Windows.Forms.Label
    Friend WithEvents lDuration As System.Windows.Forms.Label
    Friend WithEvents lblListingDuration As System.Windows.Forms.Label
    Friend WithEvents lReservePrice As System.Windows.Forms.Label
    Friend WithEvents lblReservePrice As System.Windows.Forms.Label
    Friend WithEvents lStartingBid As System.Windows.Forms.Label
    Friend WithEvents lblStartingBid As System.Windows.Forms.Label
    Friend WithEvents lSecondaryCatId As System.Windows.Forms.Label
    Friend WithEvents lblSecondaryCategory As System.Windows.Forms.Label
    Friend WithEvents lPrimaryCategory As System.Windows.Forms.Label
    Friend WithEvents lPrimaryCatId As System.Windows.Forms.Label
    Friend WithEvents lblPrimaryCategory As System.Windows.Forms.Label
    Friend WithEvents ShipTable As XPTable.Models.Table
    Friend WithEvents ColumnModel2 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel2 As XPTable.Models.TableModel
    Friend WithEvents lSecondaryCategory As System.Windows.Forms.Label
    Friend WithEvents picGallery As System.Windows.Forms.PictureBox
    Friend WithEvents grpShipToLocations As System.Windows.Forms.GroupBox
    Friend WithEvents lstShipToLocations As System.Windows.Forms.ListBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents lblQuantity As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
