Partial Class FrmAddTemplateItem
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataSourceColumnBinder1 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder
        Dim DataSourceColumnBinder2 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddTemplateItem))
        Me.OpenFileDialogIMG = New System.Windows.Forms.OpenFileDialog
        Me.grpResults = New System.Windows.Forms.GroupBox
        Me.LblItemId = New System.Windows.Forms.Label
        Me.TxtItemId = New System.Windows.Forms.TextBox
        Me.TxtListingFee = New System.Windows.Forms.TextBox
        Me.LblListingFee = New System.Windows.Forms.Label
        Me.CboListType = New System.Windows.Forms.ComboBox
        Me.LblListType = New System.Windows.Forms.Label
        Me.TxtApplicationData = New System.Windows.Forms.TextBox
        Me.lblApplicationData = New System.Windows.Forms.Label
        Me.lblCategory2 = New System.Windows.Forms.Label
        Me.ChkEnableBestOffer = New System.Windows.Forms.CheckBox
        Me.CboDuration = New System.Windows.Forms.ComboBox
        Me.TxtLocation = New System.Windows.Forms.TextBox
        Me.LblLocation = New System.Windows.Forms.Label
        Me.LblDuration = New System.Windows.Forms.Label
        Me.TxtQuantity = New System.Windows.Forms.TextBox
        Me.LblQuantity = New System.Windows.Forms.Label
        Me.TxtBuyItNowPrice = New System.Windows.Forms.TextBox
        Me.TxtReservePrice = New System.Windows.Forms.TextBox
        Me.TxtStartPrice = New System.Windows.Forms.TextBox
        Me.LblCategory = New System.Windows.Forms.Label
        Me.LblStartPrice = New System.Windows.Forms.Label
        Me.LblDescription = New System.Windows.Forms.Label
        Me.LblBuyItNowPrice = New System.Windows.Forms.Label
        Me.LblReservePrice = New System.Windows.Forms.Label
        Me.chkFeaturedCategoryAuction = New System.Windows.Forms.CheckBox
        Me.chkGalleryOption = New System.Windows.Forms.CheckBox
        Me.ChkHighLight = New System.Windows.Forms.CheckBox
        Me.ChkBoldTitle = New System.Windows.Forms.CheckBox
        Me.ListPictures = New System.Windows.Forms.ListBox
        Me.btnPaymentReturn = New System.Windows.Forms.Button
        Me.btnPaymentsPostTo = New System.Windows.Forms.Button
        Me.txtPaypalemail = New System.Windows.Forms.Label
        Me.chkCreditCards = New System.Windows.Forms.CheckBox
        Me.chkEscrow = New System.Windows.Forms.CheckBox
        Me.chkOther = New System.Windows.Forms.CheckBox
        Me.chkPersonalCheque = New System.Windows.Forms.CheckBox
        Me.chkPostalorder = New System.Windows.Forms.CheckBox
        Me.chkPaypal = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkBuyNowImmediate = New System.Windows.Forms.CheckBox
        Me.txtItemDescription = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtItemTitle = New System.Windows.Forms.TextBox
        Me.txtCategory2 = New System.Windows.Forms.Label
        Me.txtCategory = New System.Windows.Forms.Label
        Me.radAuctionTypeFixedPrice = New System.Windows.Forms.RadioButton
        Me.radAuction = New System.Windows.Forms.RadioButton
        Me.lblSubtitle = New System.Windows.Forms.Label
        Me.TxtSubtitle = New System.Windows.Forms.TextBox
        Me.TxtTitle = New System.Windows.Forms.TextBox
        Me.LblTitle = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.pnlCategory = New System.Windows.Forms.Panel
        Me.Cat2Button = New System.Windows.Forms.Button
        Me.Cat1Button = New System.Windows.Forms.Button
        Me.cboCategory2 = New System.Windows.Forms.ComboBox
        Me.cboCategory1 = New System.Windows.Forms.ComboBox
        Me.pnlSuggestedCategories = New System.Windows.Forms.Panel
        Me.btnAddCat2 = New System.Windows.Forms.Button
        Me.btnAddCat1 = New System.Windows.Forms.Button
        Me.XPTableCat = New XPTable.Models.Table
        Me.ColumnModel2 = New XPTable.Models.ColumnModel
        Me.TableModel2 = New XPTable.Models.TableModel
        Me.btnSuggestedCategoriesGo = New System.Windows.Forms.Button
        Me.txtKeyword2 = New System.Windows.Forms.TextBox
        Me.cboAndOr = New System.Windows.Forms.ComboBox
        Me.txtKeyword1 = New System.Windows.Forms.TextBox
        Me.btnSuggestedCategories = New System.Windows.Forms.Button
        Me.btnRestoreCategory = New System.Windows.Forms.Button
        Me.lstPopularKeywords = New System.Windows.Forms.ListBox
        Me.btnPopularKeywords = New System.Windows.Forms.Button
        Me.btnItemSpecifics = New System.Windows.Forms.Button
        Me.pnlPaymentInstructions = New System.Windows.Forms.Panel
        Me.CtlShipToLocations = New ctlShipToLocations
        Me.pnlListingParams = New System.Windows.Forms.Panel
        Me.txtSKU = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.chkPrivateListing = New System.Windows.Forms.CheckBox
        Me.btnStoresCatChange = New System.Windows.Forms.Button
        Me.lblStoresCategory = New System.Windows.Forms.Label
        Me.lblStoreCat = New System.Windows.Forms.Label
        Me.radStoresFixedPrice = New System.Windows.Forms.RadioButton
        Me.lblCurrencyString2 = New System.Windows.Forms.Label
        Me.lblCurrencyString1 = New System.Windows.Forms.Label
        Me.lblCurrencyString0 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.cmbPreferenceName = New System.Windows.Forms.ComboBox
        Me.btnPreferences = New System.Windows.Forms.Button
        Me.pnlTemplateItem = New System.Windows.Forms.Panel
        Me.lblMultiItemsVideoFilename = New System.Windows.Forms.Label
        Me.chkMultiItemsUseVideo = New System.Windows.Forms.CheckBox
        Me.btnContract = New System.Windows.Forms.Button
        Me.btnItemOK = New System.Windows.Forms.Button
        Me.btnItemCancel = New System.Windows.Forms.Button
        Me.btnItemRemove = New System.Windows.Forms.Button
        Me.btnItemMoveDown = New System.Windows.Forms.Button
        Me.btnItemAdd = New System.Windows.Forms.Button
        Me.btnItemMoveUp = New System.Windows.Forms.Button
        Me.btnExpand = New System.Windows.Forms.Button
        Me.lblAdditionalInformation = New System.Windows.Forms.Label
        Me.btnRotateTemplate = New System.Windows.Forms.Button
        Me.txtAdditionalInformation = New System.Windows.Forms.TextBox
        Me.btnFullPageEdit = New System.Windows.Forms.Button
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.txtAuctionDescription = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.picItemPicture = New System.Windows.Forms.PictureBox
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.cboPicDisplay = New System.Windows.Forms.ComboBox
        Me.btnRotate = New System.Windows.Forms.Button
        Me.chkHomePageFeatured = New System.Windows.Forms.CheckBox
        Me.chkFeaturedPlus = New System.Windows.Forms.CheckBox
        Me.chkGalleryFeatured = New System.Windows.Forms.CheckBox
        Me.chkGallery = New System.Windows.Forms.CheckBox
        Me.picGalleryPicture = New System.Windows.Forms.PictureBox
        Me.btnLoadPreviousItem = New System.Windows.Forms.Button
        Me.pnlHTMLEdit = New System.Windows.Forms.Panel
        Me.btnExpand3 = New System.Windows.Forms.Button
        Me.btnContract3 = New System.Windows.Forms.Button
        Me.btnCancelDescription = New System.Windows.Forms.Button
        Me.btnAddDescription = New System.Windows.Forms.Button
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.btnInsertHTMLFree = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.HtmlEdit = New Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
        Me.btnClose = New System.Windows.Forms.Button
        Me.pnlPolicies = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPayment = New System.Windows.Forms.TextBox
        Me.txtReturns = New System.Windows.Forms.TextBox
        Me.pnlMultiPics = New System.Windows.Forms.Panel
        Me.lblMultiPicsVideoFilename = New System.Windows.Forms.Label
        Me.chkMultiPicsVideo = New System.Windows.Forms.CheckBox
        Me.btnInsertCancel = New System.Windows.Forms.Button
        Me.btnInsertOK = New System.Windows.Forms.Button
        Me.txtHTMLInsert = New System.Windows.Forms.TextBox
        Me.btnInsertHTML = New System.Windows.Forms.Button
        Me.HtmlEditMP = New Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
        Me.btnExpand2 = New System.Windows.Forms.Button
        Me.btnContract2 = New System.Windows.Forms.Button
        Me.btnChooseTemplate = New System.Windows.Forms.Button
        Me.btnChoosePictures = New System.Windows.Forms.Button
        Me.txtAuctionDesc = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.FlowPanel = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CtlShipping1 = New ctlShipping
        Me.tabCtlPaymentPolicies = New System.Windows.Forms.TabControl
        Me.tabPaymentShipping = New System.Windows.Forms.TabPage
        Me.tabPolicies = New System.Windows.Forms.TabPage
        Me.tabCtlListingType = New System.Windows.Forms.TabControl
        Me.tabMultiPics = New System.Windows.Forms.TabPage
        Me.tabMultiItems = New System.Windows.Forms.TabPage
        Me.tabFreeEdit = New System.Windows.Forms.TabPage
        Me.btnPreview = New System.Windows.Forms.Button
        Me.BtnAddItem = New System.Windows.Forms.Button
        Me.btnStoreItem = New System.Windows.Forms.Button
        Me.BtnVerifyAddItem = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pnlCharity = New System.Windows.Forms.Panel
        Me.chkCharityDonate = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboCharityPercentage = New System.Windows.Forms.ComboBox
        Me.cboCharityName = New System.Windows.Forms.ComboBox
        Me.tclmCategoryId = New XPTable.Models.TextColumn
        Me.tclmCategoryName = New XPTable.Models.TextColumn
        Me.pclmMatch = New XPTable.Models.ProgressBarColumn
        Me.chkCrossBorders = New System.Windows.Forms.CheckBox
        Me.grpResults.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.pnlCategory.SuspendLayout()
        Me.pnlSuggestedCategories.SuspendLayout()
        CType(Me.XPTableCat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaymentInstructions.SuspendLayout()
        Me.pnlListingParams.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.pnlTemplateItem.SuspendLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picItemPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        CType(Me.picGalleryPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHTMLEdit.SuspendLayout()
        Me.pnlPolicies.SuspendLayout()
        Me.pnlMultiPics.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tabCtlPaymentPolicies.SuspendLayout()
        Me.tabPaymentShipping.SuspendLayout()
        Me.tabPolicies.SuspendLayout()
        Me.tabCtlListingType.SuspendLayout()
        Me.tabMultiPics.SuspendLayout()
        Me.tabMultiItems.SuspendLayout()
        Me.tabFreeEdit.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlCharity.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialogIMG
        '
        Me.OpenFileDialogIMG.Filter = "JPEG files (*.jpg)|*.jpg|GIf files (*.gIf)|*.gIf|All Files|*.*"
        '
        'grpResults
        '
        Me.grpResults.Controls.Add(Me.LblItemId)
        Me.grpResults.Controls.Add(Me.TxtItemId)
        Me.grpResults.Controls.Add(Me.TxtListingFee)
        Me.grpResults.Controls.Add(Me.LblListingFee)
        Me.grpResults.Location = New System.Drawing.Point(22, 695)
        Me.grpResults.Name = "grpResults"
        Me.grpResults.Size = New System.Drawing.Size(464, 53)
        Me.grpResults.TabIndex = 79
        Me.grpResults.TabStop = False
        Me.grpResults.Text = "Results"
        Me.grpResults.Visible = False
        '
        'LblItemId
        '
        Me.LblItemId.BackColor = System.Drawing.Color.Transparent
        Me.LblItemId.Location = New System.Drawing.Point(8, 24)
        Me.LblItemId.Name = "LblItemId"
        Me.LblItemId.Size = New System.Drawing.Size(48, 23)
        Me.LblItemId.TabIndex = 1
        Me.LblItemId.Text = "ItemId:"
        '
        'TxtItemId
        '
        Me.TxtItemId.Location = New System.Drawing.Point(64, 24)
        Me.TxtItemId.Name = "TxtItemId"
        Me.TxtItemId.ReadOnly = True
        Me.TxtItemId.Size = New System.Drawing.Size(120, 20)
        Me.TxtItemId.TabIndex = 0
        '
        'TxtListingFee
        '
        Me.TxtListingFee.Location = New System.Drawing.Point(376, 24)
        Me.TxtListingFee.Name = "TxtListingFee"
        Me.TxtListingFee.ReadOnly = True
        Me.TxtListingFee.Size = New System.Drawing.Size(72, 20)
        Me.TxtListingFee.TabIndex = 0
        '
        'LblListingFee
        '
        Me.LblListingFee.BackColor = System.Drawing.Color.Transparent
        Me.LblListingFee.Location = New System.Drawing.Point(328, 24)
        Me.LblListingFee.Name = "LblListingFee"
        Me.LblListingFee.Size = New System.Drawing.Size(48, 23)
        Me.LblListingFee.TabIndex = 1
        Me.LblListingFee.Text = "Fees:"
        '
        'CboListType
        '
        Me.CboListType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboListType.Location = New System.Drawing.Point(895, 711)
        Me.CboListType.Name = "CboListType"
        Me.CboListType.Size = New System.Drawing.Size(104, 21)
        Me.CboListType.TabIndex = 116
        Me.CboListType.Tag = "1111"
        Me.CboListType.Visible = False
        '
        'LblListType
        '
        Me.LblListType.BackColor = System.Drawing.Color.Transparent
        Me.LblListType.Location = New System.Drawing.Point(833, 716)
        Me.LblListType.Name = "LblListType"
        Me.LblListType.Size = New System.Drawing.Size(56, 18)
        Me.LblListType.TabIndex = 115
        Me.LblListType.Tag = "1111"
        Me.LblListType.Text = "List Type:"
        Me.LblListType.Visible = False
        '
        'TxtApplicationData
        '
        Me.TxtApplicationData.Location = New System.Drawing.Point(428, 8)
        Me.TxtApplicationData.Name = "TxtApplicationData"
        Me.TxtApplicationData.Size = New System.Drawing.Size(120, 20)
        Me.TxtApplicationData.TabIndex = 111
        Me.TxtApplicationData.Tag = "1111"
        Me.TxtApplicationData.Visible = False
        '
        'lblApplicationData
        '
        Me.lblApplicationData.BackColor = System.Drawing.Color.Transparent
        Me.lblApplicationData.Location = New System.Drawing.Point(554, 10)
        Me.lblApplicationData.Name = "lblApplicationData"
        Me.lblApplicationData.Size = New System.Drawing.Size(88, 18)
        Me.lblApplicationData.TabIndex = 112
        Me.lblApplicationData.Text = "ApplicationData:"
        Me.lblApplicationData.Visible = False
        '
        'lblCategory2
        '
        Me.lblCategory2.BackColor = System.Drawing.Color.Transparent
        Me.lblCategory2.Location = New System.Drawing.Point(420, 36)
        Me.lblCategory2.Name = "lblCategory2"
        Me.lblCategory2.Size = New System.Drawing.Size(64, 18)
        Me.lblCategory2.TabIndex = 110
        Me.lblCategory2.Text = "Category2:"
        Me.lblCategory2.Visible = False
        '
        'ChkEnableBestOffer
        '
        Me.ChkEnableBestOffer.BackColor = System.Drawing.Color.Transparent
        Me.ChkEnableBestOffer.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkEnableBestOffer.Location = New System.Drawing.Point(362, 55)
        Me.ChkEnableBestOffer.Name = "ChkEnableBestOffer"
        Me.ChkEnableBestOffer.Size = New System.Drawing.Size(114, 20)
        Me.ChkEnableBestOffer.TabIndex = 108
        Me.ChkEnableBestOffer.Tag = "1111"
        Me.ChkEnableBestOffer.Text = "Enable Best Offer"
        Me.ChkEnableBestOffer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkEnableBestOffer.UseVisualStyleBackColor = False
        '
        'CboDuration
        '
        Me.CboDuration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDuration.Location = New System.Drawing.Point(63, 6)
        Me.CboDuration.Name = "CboDuration"
        Me.CboDuration.Size = New System.Drawing.Size(64, 21)
        Me.CboDuration.TabIndex = 107
        Me.CboDuration.Tag = "1111"
        '
        'TxtLocation
        '
        Me.TxtLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLocation.Location = New System.Drawing.Point(383, 162)
        Me.TxtLocation.Name = "TxtLocation"
        Me.TxtLocation.Size = New System.Drawing.Size(96, 18)
        Me.TxtLocation.TabIndex = 105
        Me.TxtLocation.Tag = "1111"
        Me.TxtLocation.Text = "My House"
        '
        'LblLocation
        '
        Me.LblLocation.BackColor = System.Drawing.Color.Transparent
        Me.LblLocation.Location = New System.Drawing.Point(318, 162)
        Me.LblLocation.Name = "LblLocation"
        Me.LblLocation.Size = New System.Drawing.Size(64, 20)
        Me.LblLocation.TabIndex = 106
        Me.LblLocation.Tag = "1111"
        Me.LblLocation.Text = "Location:"
        Me.LblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDuration
        '
        Me.LblDuration.BackColor = System.Drawing.Color.Transparent
        Me.LblDuration.Location = New System.Drawing.Point(3, 8)
        Me.LblDuration.Name = "LblDuration"
        Me.LblDuration.Size = New System.Drawing.Size(56, 18)
        Me.LblDuration.TabIndex = 104
        Me.LblDuration.Tag = "1111"
        Me.LblDuration.Text = "Duration:"
        Me.LblDuration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtQuantity
        '
        Me.TxtQuantity.Location = New System.Drawing.Point(297, 97)
        Me.TxtQuantity.Name = "TxtQuantity"
        Me.TxtQuantity.Size = New System.Drawing.Size(24, 20)
        Me.TxtQuantity.TabIndex = 102
        Me.TxtQuantity.Tag = "1111"
        Me.TxtQuantity.Text = "1"
        '
        'LblQuantity
        '
        Me.LblQuantity.BackColor = System.Drawing.Color.Transparent
        Me.LblQuantity.Location = New System.Drawing.Point(224, 198)
        Me.LblQuantity.Name = "LblQuantity"
        Me.LblQuantity.Size = New System.Drawing.Size(104, 20)
        Me.LblQuantity.TabIndex = 103
        Me.LblQuantity.Text = "Quantity:"
        Me.LblQuantity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtBuyItNowPrice
        '
        Me.TxtBuyItNowPrice.Location = New System.Drawing.Point(128, 96)
        Me.TxtBuyItNowPrice.Name = "TxtBuyItNowPrice"
        Me.TxtBuyItNowPrice.Size = New System.Drawing.Size(53, 20)
        Me.TxtBuyItNowPrice.TabIndex = 92
        Me.TxtBuyItNowPrice.Tag = "1111"
        Me.TxtBuyItNowPrice.Text = "0.0"
        '
        'TxtReservePrice
        '
        Me.TxtReservePrice.Location = New System.Drawing.Point(297, 69)
        Me.TxtReservePrice.Name = "TxtReservePrice"
        Me.TxtReservePrice.Size = New System.Drawing.Size(53, 20)
        Me.TxtReservePrice.TabIndex = 90
        Me.TxtReservePrice.Tag = "1111"
        Me.TxtReservePrice.Text = "0.0"
        '
        'TxtStartPrice
        '
        Me.TxtStartPrice.Location = New System.Drawing.Point(128, 69)
        Me.TxtStartPrice.Name = "TxtStartPrice"
        Me.TxtStartPrice.Size = New System.Drawing.Size(53, 20)
        Me.TxtStartPrice.TabIndex = 91
        Me.TxtStartPrice.Tag = "1111"
        Me.TxtStartPrice.Text = "0.99"
        '
        'LblCategory
        '
        Me.LblCategory.BackColor = System.Drawing.Color.Transparent
        Me.LblCategory.Location = New System.Drawing.Point(420, 11)
        Me.LblCategory.Name = "LblCategory"
        Me.LblCategory.Size = New System.Drawing.Size(56, 18)
        Me.LblCategory.TabIndex = 95
        Me.LblCategory.Text = "Category:"
        Me.LblCategory.Visible = False
        '
        'LblStartPrice
        '
        Me.LblStartPrice.BackColor = System.Drawing.Color.Transparent
        Me.LblStartPrice.Location = New System.Drawing.Point(25, 67)
        Me.LblStartPrice.Name = "LblStartPrice"
        Me.LblStartPrice.Size = New System.Drawing.Size(69, 22)
        Me.LblStartPrice.TabIndex = 97
        Me.LblStartPrice.Tag = "1111"
        Me.LblStartPrice.Text = "Start Price:"
        Me.LblStartPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDescription
        '
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Location = New System.Drawing.Point(46, 71)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(64, 18)
        Me.LblDescription.TabIndex = 99
        Me.LblDescription.Tag = "1111"
        Me.LblDescription.Text = "Description:"
        '
        'LblBuyItNowPrice
        '
        Me.LblBuyItNowPrice.BackColor = System.Drawing.Color.Transparent
        Me.LblBuyItNowPrice.Location = New System.Drawing.Point(2, 95)
        Me.LblBuyItNowPrice.Name = "LblBuyItNowPrice"
        Me.LblBuyItNowPrice.Size = New System.Drawing.Size(92, 20)
        Me.LblBuyItNowPrice.TabIndex = 98
        Me.LblBuyItNowPrice.Tag = "1111"
        Me.LblBuyItNowPrice.Text = "Buy it Now Price:"
        Me.LblBuyItNowPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblReservePrice
        '
        Me.LblReservePrice.BackColor = System.Drawing.Color.Transparent
        Me.LblReservePrice.Location = New System.Drawing.Point(183, 68)
        Me.LblReservePrice.Name = "LblReservePrice"
        Me.LblReservePrice.Size = New System.Drawing.Size(82, 20)
        Me.LblReservePrice.TabIndex = 96
        Me.LblReservePrice.Tag = "1111"
        Me.LblReservePrice.Text = "Reserve Price:"
        Me.LblReservePrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkFeaturedCategoryAuction
        '
        Me.chkFeaturedCategoryAuction.BackColor = System.Drawing.Color.Transparent
        Me.chkFeaturedCategoryAuction.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFeaturedCategoryAuction.Location = New System.Drawing.Point(116, 6)
        Me.chkFeaturedCategoryAuction.Name = "chkFeaturedCategoryAuction"
        Me.chkFeaturedCategoryAuction.Size = New System.Drawing.Size(116, 20)
        Me.chkFeaturedCategoryAuction.TabIndex = 131
        Me.chkFeaturedCategoryAuction.Text = "Featured Category"
        Me.chkFeaturedCategoryAuction.UseVisualStyleBackColor = False
        '
        'chkGalleryOption
        '
        Me.chkGalleryOption.BackColor = System.Drawing.Color.Transparent
        Me.chkGalleryOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGalleryOption.Location = New System.Drawing.Point(10, 42)
        Me.chkGalleryOption.Name = "chkGalleryOption"
        Me.chkGalleryOption.Size = New System.Drawing.Size(104, 20)
        Me.chkGalleryOption.TabIndex = 129
        Me.chkGalleryOption.Text = "Gallery Option"
        Me.chkGalleryOption.UseVisualStyleBackColor = False
        '
        'ChkHighLight
        '
        Me.ChkHighLight.BackColor = System.Drawing.Color.Transparent
        Me.ChkHighLight.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHighLight.Location = New System.Drawing.Point(142, 118)
        Me.ChkHighLight.Name = "ChkHighLight"
        Me.ChkHighLight.Size = New System.Drawing.Size(82, 18)
        Me.ChkHighLight.TabIndex = 103
        Me.ChkHighLight.Tag = "1111"
        Me.ChkHighLight.Text = "HighLight"
        Me.ChkHighLight.UseVisualStyleBackColor = False
        '
        'ChkBoldTitle
        '
        Me.ChkBoldTitle.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoldTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoldTitle.Location = New System.Drawing.Point(142, 100)
        Me.ChkBoldTitle.Name = "ChkBoldTitle"
        Me.ChkBoldTitle.Size = New System.Drawing.Size(57, 18)
        Me.ChkBoldTitle.TabIndex = 102
        Me.ChkBoldTitle.Tag = "1111"
        Me.ChkBoldTitle.Text = "Bold"
        Me.ChkBoldTitle.UseVisualStyleBackColor = False
        '
        'ListPictures
        '
        Me.ListPictures.Location = New System.Drawing.Point(0, 0)
        Me.ListPictures.Name = "ListPictures"
        Me.ListPictures.Size = New System.Drawing.Size(362, 30)
        Me.ListPictures.TabIndex = 128
        '
        'btnPaymentReturn
        '
        Me.btnPaymentReturn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPaymentReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPaymentReturn.Location = New System.Drawing.Point(172, 52)
        Me.btnPaymentReturn.Name = "btnPaymentReturn"
        Me.btnPaymentReturn.Size = New System.Drawing.Size(172, 20)
        Me.btnPaymentReturn.TabIndex = 150
        Me.btnPaymentReturn.Text = "Payments and Return Instructions"
        '
        'btnPaymentsPostTo
        '
        Me.btnPaymentsPostTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPaymentsPostTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPaymentsPostTo.Location = New System.Drawing.Point(2, 52)
        Me.btnPaymentsPostTo.Name = "btnPaymentsPostTo"
        Me.btnPaymentsPostTo.Size = New System.Drawing.Size(172, 20)
        Me.btnPaymentsPostTo.TabIndex = 149
        Me.btnPaymentsPostTo.Text = "Payments and Post to locations"
        '
        'txtPaypalemail
        '
        Me.txtPaypalemail.BackColor = System.Drawing.Color.Transparent
        Me.txtPaypalemail.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaypalemail.Location = New System.Drawing.Point(16, 36)
        Me.txtPaypalemail.Name = "txtPaypalemail"
        Me.txtPaypalemail.Size = New System.Drawing.Size(150, 17)
        Me.txtPaypalemail.TabIndex = 140
        Me.txtPaypalemail.Tag = "1111"
        Me.txtPaypalemail.Text = "Not Set"
        '
        'chkCreditCards
        '
        Me.chkCreditCards.BackColor = System.Drawing.Color.Transparent
        Me.chkCreditCards.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCreditCards.Location = New System.Drawing.Point(15, 98)
        Me.chkCreditCards.Name = "chkCreditCards"
        Me.chkCreditCards.Size = New System.Drawing.Size(150, 24)
        Me.chkCreditCards.TabIndex = 123
        Me.chkCreditCards.Tag = "1111"
        Me.chkCreditCards.Text = "Credit Cards"
        Me.chkCreditCards.UseVisualStyleBackColor = False
        '
        'chkEscrow
        '
        Me.chkEscrow.BackColor = System.Drawing.Color.Transparent
        Me.chkEscrow.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEscrow.Location = New System.Drawing.Point(15, 146)
        Me.chkEscrow.Name = "chkEscrow"
        Me.chkEscrow.Size = New System.Drawing.Size(150, 23)
        Me.chkEscrow.TabIndex = 124
        Me.chkEscrow.Tag = "1111"
        Me.chkEscrow.Text = "Escrow"
        Me.chkEscrow.UseVisualStyleBackColor = False
        '
        'chkOther
        '
        Me.chkOther.BackColor = System.Drawing.Color.Transparent
        Me.chkOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOther.Location = New System.Drawing.Point(15, 124)
        Me.chkOther.Name = "chkOther"
        Me.chkOther.Size = New System.Drawing.Size(150, 20)
        Me.chkOther.TabIndex = 122
        Me.chkOther.Tag = "1111"
        Me.chkOther.Text = "Other / See Item Description"
        Me.chkOther.UseVisualStyleBackColor = False
        '
        'chkPersonalCheque
        '
        Me.chkPersonalCheque.BackColor = System.Drawing.Color.Transparent
        Me.chkPersonalCheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPersonalCheque.Location = New System.Drawing.Point(15, 78)
        Me.chkPersonalCheque.Name = "chkPersonalCheque"
        Me.chkPersonalCheque.Size = New System.Drawing.Size(150, 18)
        Me.chkPersonalCheque.TabIndex = 121
        Me.chkPersonalCheque.Tag = "1111"
        Me.chkPersonalCheque.Text = "Personal Cheque"
        Me.chkPersonalCheque.UseVisualStyleBackColor = False
        '
        'chkPostalorder
        '
        Me.chkPostalorder.BackColor = System.Drawing.Color.Transparent
        Me.chkPostalorder.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPostalorder.Location = New System.Drawing.Point(15, 56)
        Me.chkPostalorder.Name = "chkPostalorder"
        Me.chkPostalorder.Size = New System.Drawing.Size(150, 20)
        Me.chkPostalorder.TabIndex = 120
        Me.chkPostalorder.Tag = "1111"
        Me.chkPostalorder.Text = "Postal Order / Banker's Draft"
        Me.chkPostalorder.UseVisualStyleBackColor = False
        '
        'chkPaypal
        '
        Me.chkPaypal.BackColor = System.Drawing.Color.Transparent
        Me.chkPaypal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPaypal.Location = New System.Drawing.Point(16, 12)
        Me.chkPaypal.Name = "chkPaypal"
        Me.chkPaypal.Size = New System.Drawing.Size(66, 18)
        Me.chkPaypal.TabIndex = 119
        Me.chkPaypal.Tag = "1111"
        Me.chkPaypal.Text = "Paypal"
        Me.chkPaypal.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(574, 170)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(96, 20)
        Me.TextBox1.TabIndex = 146
        Me.TextBox1.Text = "Cheltenham"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(27, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 22)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "Preference Name:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkBuyNowImmediate
        '
        Me.chkBuyNowImmediate.BackColor = System.Drawing.Color.Transparent
        Me.chkBuyNowImmediate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBuyNowImmediate.Location = New System.Drawing.Point(348, 73)
        Me.chkBuyNowImmediate.Name = "chkBuyNowImmediate"
        Me.chkBuyNowImmediate.Size = New System.Drawing.Size(128, 20)
        Me.chkBuyNowImmediate.TabIndex = 122
        Me.chkBuyNowImmediate.Tag = "1111"
        Me.chkBuyNowImmediate.Text = "Immediate Payment"
        Me.chkBuyNowImmediate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBuyNowImmediate.UseVisualStyleBackColor = False
        '
        'txtItemDescription
        '
        Me.txtItemDescription.Location = New System.Drawing.Point(118, 68)
        Me.txtItemDescription.Multiline = True
        Me.txtItemDescription.Name = "txtItemDescription"
        Me.txtItemDescription.Size = New System.Drawing.Size(339, 160)
        Me.txtItemDescription.TabIndex = 125
        Me.txtItemDescription.Tag = "1111"
        Me.txtItemDescription.Text = "TextBox1"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(46, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 18)
        Me.Label2.TabIndex = 124
        Me.Label2.Tag = "1111"
        Me.Label2.Text = "Item Title:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtItemTitle
        '
        Me.txtItemTitle.Location = New System.Drawing.Point(118, 47)
        Me.txtItemTitle.Name = "txtItemTitle"
        Me.txtItemTitle.Size = New System.Drawing.Size(339, 20)
        Me.txtItemTitle.TabIndex = 1
        Me.txtItemTitle.Tag = "1111"
        Me.txtItemTitle.Text = "TextBox1"
        '
        'txtCategory2
        '
        Me.txtCategory2.Location = New System.Drawing.Point(290, 2)
        Me.txtCategory2.Name = "txtCategory2"
        Me.txtCategory2.Size = New System.Drawing.Size(66, 16)
        Me.txtCategory2.TabIndex = 137
        Me.txtCategory2.Text = "Label6"
        Me.txtCategory2.Visible = False
        '
        'txtCategory
        '
        Me.txtCategory.Location = New System.Drawing.Point(216, 2)
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Size = New System.Drawing.Size(66, 16)
        Me.txtCategory.TabIndex = 136
        Me.txtCategory.Text = "Label5"
        Me.txtCategory.Visible = False
        '
        'radAuctionTypeFixedPrice
        '
        Me.radAuctionTypeFixedPrice.BackColor = System.Drawing.Color.Transparent
        Me.radAuctionTypeFixedPrice.Location = New System.Drawing.Point(214, 9)
        Me.radAuctionTypeFixedPrice.Name = "radAuctionTypeFixedPrice"
        Me.radAuctionTypeFixedPrice.Size = New System.Drawing.Size(145, 18)
        Me.radAuctionTypeFixedPrice.TabIndex = 127
        Me.radAuctionTypeFixedPrice.TabStop = True
        Me.radAuctionTypeFixedPrice.Tag = "1111"
        Me.radAuctionTypeFixedPrice.Text = "Fixed Price (Buy it Now)"
        Me.radAuctionTypeFixedPrice.UseVisualStyleBackColor = False
        '
        'radAuction
        '
        Me.radAuction.BackColor = System.Drawing.Color.Transparent
        Me.radAuction.Checked = True
        Me.radAuction.Location = New System.Drawing.Point(142, 9)
        Me.radAuction.Name = "radAuction"
        Me.radAuction.Size = New System.Drawing.Size(70, 18)
        Me.radAuction.TabIndex = 126
        Me.radAuction.TabStop = True
        Me.radAuction.Tag = "1111"
        Me.radAuction.Text = "Auction"
        Me.radAuction.UseVisualStyleBackColor = False
        '
        'lblSubtitle
        '
        Me.lblSubtitle.BackColor = System.Drawing.Color.Transparent
        Me.lblSubtitle.Location = New System.Drawing.Point(38, 31)
        Me.lblSubtitle.Name = "lblSubtitle"
        Me.lblSubtitle.Size = New System.Drawing.Size(64, 18)
        Me.lblSubtitle.TabIndex = 125
        Me.lblSubtitle.Tag = "1111"
        Me.lblSubtitle.Text = "SubTitle:"
        Me.lblSubtitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSubtitle
        '
        Me.TxtSubtitle.Location = New System.Drawing.Point(108, 29)
        Me.TxtSubtitle.MaxLength = 55
        Me.TxtSubtitle.Name = "TxtSubtitle"
        Me.TxtSubtitle.Size = New System.Drawing.Size(338, 20)
        Me.TxtSubtitle.TabIndex = 124
        Me.TxtSubtitle.Tag = "1111"
        Me.TxtSubtitle.Text = "1234567890123456789012345678901234567890123456789012345"
        Me.TxtSubtitle.WordWrap = False
        '
        'TxtTitle
        '
        Me.TxtTitle.Location = New System.Drawing.Point(108, 5)
        Me.TxtTitle.MaxLength = 55
        Me.TxtTitle.Name = "TxtTitle"
        Me.TxtTitle.Size = New System.Drawing.Size(338, 20)
        Me.TxtTitle.TabIndex = 0
        Me.TxtTitle.Tag = "1111"
        Me.TxtTitle.Text = "My ItemTitle"
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Location = New System.Drawing.Point(38, 5)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(64, 18)
        Me.LblTitle.TabIndex = 123
        Me.LblTitle.Tag = "1111"
        Me.LblTitle.Text = "Title:"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(2, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 24)
        Me.Label5.TabIndex = 130
        Me.Label5.Tag = "1111"
        Me.Label5.Text = "Gallery Picture"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightBlue
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.TxtSubtitle)
        Me.Panel8.Controls.Add(Me.TxtTitle)
        Me.Panel8.Controls.Add(Me.LblTitle)
        Me.Panel8.Controls.Add(Me.lblSubtitle)
        Me.Panel8.Location = New System.Drawing.Point(6, 2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(488, 57)
        Me.Panel8.TabIndex = 150
        Me.Panel8.Tag = "1111"
        '
        'pnlCategory
        '
        Me.pnlCategory.BackColor = System.Drawing.Color.LightBlue
        Me.pnlCategory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCategory.Controls.Add(Me.Cat2Button)
        Me.pnlCategory.Controls.Add(Me.Cat1Button)
        Me.pnlCategory.Controls.Add(Me.cboCategory2)
        Me.pnlCategory.Controls.Add(Me.cboCategory1)
        Me.pnlCategory.Controls.Add(Me.pnlSuggestedCategories)
        Me.pnlCategory.Controls.Add(Me.btnSuggestedCategories)
        Me.pnlCategory.Controls.Add(Me.btnRestoreCategory)
        Me.pnlCategory.Controls.Add(Me.lstPopularKeywords)
        Me.pnlCategory.Controls.Add(Me.btnPopularKeywords)
        Me.pnlCategory.Controls.Add(Me.btnItemSpecifics)
        Me.pnlCategory.Controls.Add(Me.txtCategory2)
        Me.pnlCategory.Controls.Add(Me.txtCategory)
        Me.pnlCategory.Controls.Add(Me.LblCategory)
        Me.pnlCategory.Controls.Add(Me.lblCategory2)
        Me.pnlCategory.Location = New System.Drawing.Point(6, 65)
        Me.pnlCategory.Name = "pnlCategory"
        Me.pnlCategory.Size = New System.Drawing.Size(488, 109)
        Me.pnlCategory.TabIndex = 151
        Me.pnlCategory.Tag = "1111"
        '
        'Cat2Button
        '
        Me.Cat2Button.Location = New System.Drawing.Point(3, 34)
        Me.Cat2Button.Name = "Cat2Button"
        Me.Cat2Button.Size = New System.Drawing.Size(135, 22)
        Me.Cat2Button.TabIndex = 159
        Me.Cat2Button.Text = "Secondary Category"
        Me.Cat2Button.UseVisualStyleBackColor = True
        '
        'Cat1Button
        '
        Me.Cat1Button.Location = New System.Drawing.Point(3, 8)
        Me.Cat1Button.Name = "Cat1Button"
        Me.Cat1Button.Size = New System.Drawing.Size(135, 22)
        Me.Cat1Button.TabIndex = 158
        Me.Cat1Button.Text = "Main Category - Click Me"
        Me.Cat1Button.UseVisualStyleBackColor = True
        '
        'cboCategory2
        '
        Me.cboCategory2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategory2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory2.FormattingEnabled = True
        Me.cboCategory2.Location = New System.Drawing.Point(142, 34)
        Me.cboCategory2.Name = "cboCategory2"
        Me.cboCategory2.Size = New System.Drawing.Size(338, 20)
        Me.cboCategory2.TabIndex = 157
        Me.cboCategory2.Tag = "1111"
        '
        'cboCategory1
        '
        Me.cboCategory1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategory1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory1.FormattingEnabled = True
        Me.cboCategory1.Location = New System.Drawing.Point(142, 9)
        Me.cboCategory1.Name = "cboCategory1"
        Me.cboCategory1.Size = New System.Drawing.Size(338, 20)
        Me.cboCategory1.TabIndex = 156
        Me.cboCategory1.Tag = "1111"
        '
        'pnlSuggestedCategories
        '
        Me.pnlSuggestedCategories.Controls.Add(Me.btnAddCat2)
        Me.pnlSuggestedCategories.Controls.Add(Me.btnAddCat1)
        Me.pnlSuggestedCategories.Controls.Add(Me.XPTableCat)
        Me.pnlSuggestedCategories.Controls.Add(Me.btnSuggestedCategoriesGo)
        Me.pnlSuggestedCategories.Controls.Add(Me.txtKeyword2)
        Me.pnlSuggestedCategories.Controls.Add(Me.cboAndOr)
        Me.pnlSuggestedCategories.Controls.Add(Me.txtKeyword1)
        Me.pnlSuggestedCategories.Location = New System.Drawing.Point(5, 57)
        Me.pnlSuggestedCategories.Name = "pnlSuggestedCategories"
        Me.pnlSuggestedCategories.Size = New System.Drawing.Size(449, 173)
        Me.pnlSuggestedCategories.TabIndex = 155
        Me.pnlSuggestedCategories.Tag = "1111"
        Me.pnlSuggestedCategories.Visible = False
        '
        'btnAddCat2
        '
        Me.btnAddCat2.Location = New System.Drawing.Point(411, 82)
        Me.btnAddCat2.Name = "btnAddCat2"
        Me.btnAddCat2.Size = New System.Drawing.Size(32, 30)
        Me.btnAddCat2.TabIndex = 160
        Me.btnAddCat2.Tag = "1111"
        Me.btnAddCat2.Text = "2"
        Me.btnAddCat2.UseVisualStyleBackColor = True
        '
        'btnAddCat1
        '
        Me.btnAddCat1.Location = New System.Drawing.Point(411, 42)
        Me.btnAddCat1.Name = "btnAddCat1"
        Me.btnAddCat1.Size = New System.Drawing.Size(32, 30)
        Me.btnAddCat1.TabIndex = 159
        Me.btnAddCat1.Tag = "1111"
        Me.btnAddCat1.Text = "1"
        Me.btnAddCat1.UseVisualStyleBackColor = True
        '
        'XPTableCat
        '
        Me.XPTableCat.ColumnModel = Me.ColumnModel2
        Me.XPTableCat.DataMember = Nothing
        Me.XPTableCat.DataSourceColumnBinder = DataSourceColumnBinder1
        Me.XPTableCat.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPTableCat.FullRowSelect = True
        Me.XPTableCat.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPTableCat.Location = New System.Drawing.Point(4, 30)
        Me.XPTableCat.Name = "XPTableCat"
        Me.XPTableCat.Size = New System.Drawing.Size(403, 139)
        Me.XPTableCat.TabIndex = 158
        Me.XPTableCat.TableModel = Me.TableModel2
        Me.XPTableCat.Tag = "1111"
        Me.XPTableCat.Text = "Table1"
        '
        'btnSuggestedCategoriesGo
        '
        Me.btnSuggestedCategoriesGo.Location = New System.Drawing.Point(366, 3)
        Me.btnSuggestedCategoriesGo.Name = "btnSuggestedCategoriesGo"
        Me.btnSuggestedCategoriesGo.Size = New System.Drawing.Size(41, 21)
        Me.btnSuggestedCategoriesGo.TabIndex = 157
        Me.btnSuggestedCategoriesGo.Tag = "1111"
        Me.btnSuggestedCategoriesGo.Text = "Go"
        Me.btnSuggestedCategoriesGo.UseVisualStyleBackColor = True
        '
        'txtKeyword2
        '
        Me.txtKeyword2.Location = New System.Drawing.Point(213, 4)
        Me.txtKeyword2.Name = "txtKeyword2"
        Me.txtKeyword2.Size = New System.Drawing.Size(147, 20)
        Me.txtKeyword2.TabIndex = 156
        Me.txtKeyword2.Tag = "1111"
        '
        'cboAndOr
        '
        Me.cboAndOr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAndOr.FormattingEnabled = True
        Me.cboAndOr.Items.AddRange(New Object() {"AND", "OR"})
        Me.cboAndOr.Location = New System.Drawing.Point(157, 3)
        Me.cboAndOr.Name = "cboAndOr"
        Me.cboAndOr.Size = New System.Drawing.Size(50, 21)
        Me.cboAndOr.TabIndex = 155
        Me.cboAndOr.Tag = "1111"
        '
        'txtKeyword1
        '
        Me.txtKeyword1.Location = New System.Drawing.Point(3, 4)
        Me.txtKeyword1.Name = "txtKeyword1"
        Me.txtKeyword1.Size = New System.Drawing.Size(147, 20)
        Me.txtKeyword1.TabIndex = 154
        Me.txtKeyword1.Tag = "1111"
        '
        'btnSuggestedCategories
        '
        Me.btnSuggestedCategories.Location = New System.Drawing.Point(349, 72)
        Me.btnSuggestedCategories.Name = "btnSuggestedCategories"
        Me.btnSuggestedCategories.Size = New System.Drawing.Size(131, 23)
        Me.btnSuggestedCategories.TabIndex = 153
        Me.btnSuggestedCategories.Tag = "1111"
        Me.btnSuggestedCategories.Text = "Suggested Categories"
        Me.btnSuggestedCategories.UseVisualStyleBackColor = True
        '
        'btnRestoreCategory
        '
        Me.btnRestoreCategory.Location = New System.Drawing.Point(461, 209)
        Me.btnRestoreCategory.Name = "btnRestoreCategory"
        Me.btnRestoreCategory.Size = New System.Drawing.Size(22, 20)
        Me.btnRestoreCategory.TabIndex = 152
        Me.btnRestoreCategory.Text = "R"
        '
        'lstPopularKeywords
        '
        Me.lstPopularKeywords.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstPopularKeywords.ColumnWidth = 180
        Me.lstPopularKeywords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPopularKeywords.FormattingEnabled = True
        Me.lstPopularKeywords.Location = New System.Drawing.Point(6, 114)
        Me.lstPopularKeywords.MultiColumn = True
        Me.lstPopularKeywords.Name = "lstPopularKeywords"
        Me.lstPopularKeywords.Size = New System.Drawing.Size(400, 106)
        Me.lstPopularKeywords.TabIndex = 151
        '
        'btnPopularKeywords
        '
        Me.btnPopularKeywords.Location = New System.Drawing.Point(5, 73)
        Me.btnPopularKeywords.Name = "btnPopularKeywords"
        Me.btnPopularKeywords.Size = New System.Drawing.Size(131, 23)
        Me.btnPopularKeywords.TabIndex = 150
        Me.btnPopularKeywords.Tag = "1111"
        Me.btnPopularKeywords.Text = "Popular Keywords"
        Me.btnPopularKeywords.UseVisualStyleBackColor = True
        '
        'btnItemSpecifics
        '
        Me.btnItemSpecifics.CausesValidation = False
        Me.btnItemSpecifics.Location = New System.Drawing.Point(163, 60)
        Me.btnItemSpecifics.Name = "btnItemSpecifics"
        Me.btnItemSpecifics.Size = New System.Drawing.Size(164, 23)
        Me.btnItemSpecifics.TabIndex = 149
        Me.btnItemSpecifics.Tag = "1111"
        Me.btnItemSpecifics.Text = "Item Specifics Available"
        Me.btnItemSpecifics.UseVisualStyleBackColor = True
        Me.btnItemSpecifics.Visible = False
        '
        'pnlPaymentInstructions
        '
        Me.pnlPaymentInstructions.BackColor = System.Drawing.Color.LightBlue
        Me.pnlPaymentInstructions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPaymentInstructions.Controls.Add(Me.CtlShipToLocations)
        Me.pnlPaymentInstructions.Controls.Add(Me.txtPaypalemail)
        Me.pnlPaymentInstructions.Controls.Add(Me.chkCreditCards)
        Me.pnlPaymentInstructions.Controls.Add(Me.chkEscrow)
        Me.pnlPaymentInstructions.Controls.Add(Me.chkOther)
        Me.pnlPaymentInstructions.Controls.Add(Me.chkPersonalCheque)
        Me.pnlPaymentInstructions.Controls.Add(Me.chkPostalorder)
        Me.pnlPaymentInstructions.Controls.Add(Me.chkPaypal)
        Me.pnlPaymentInstructions.Controls.Add(Me.LblLocation)
        Me.pnlPaymentInstructions.Controls.Add(Me.TxtLocation)
        Me.pnlPaymentInstructions.Location = New System.Drawing.Point(2, 1)
        Me.pnlPaymentInstructions.Name = "pnlPaymentInstructions"
        Me.pnlPaymentInstructions.Size = New System.Drawing.Size(488, 184)
        Me.pnlPaymentInstructions.TabIndex = 152
        Me.pnlPaymentInstructions.Tag = "1111"
        '
        'CtlShipToLocations
        '
        Me.CtlShipToLocations.Location = New System.Drawing.Point(144, 3)
        Me.CtlShipToLocations.Name = "CtlShipToLocations"
        Me.CtlShipToLocations.p_SiteId = 0
        Me.CtlShipToLocations.Size = New System.Drawing.Size(339, 158)
        Me.CtlShipToLocations.TabIndex = 141
        Me.CtlShipToLocations.Tag = "1111"
        '
        'pnlListingParams
        '
        Me.pnlListingParams.BackColor = System.Drawing.Color.LightBlue
        Me.pnlListingParams.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlListingParams.Controls.Add(Me.chkCrossBorders)
        Me.pnlListingParams.Controls.Add(Me.txtSKU)
        Me.pnlListingParams.Controls.Add(Me.Label8)
        Me.pnlListingParams.Controls.Add(Me.chkPrivateListing)
        Me.pnlListingParams.Controls.Add(Me.btnStoresCatChange)
        Me.pnlListingParams.Controls.Add(Me.lblStoresCategory)
        Me.pnlListingParams.Controls.Add(Me.lblStoreCat)
        Me.pnlListingParams.Controls.Add(Me.radStoresFixedPrice)
        Me.pnlListingParams.Controls.Add(Me.lblCurrencyString2)
        Me.pnlListingParams.Controls.Add(Me.lblCurrencyString1)
        Me.pnlListingParams.Controls.Add(Me.lblCurrencyString0)
        Me.pnlListingParams.Controls.Add(Me.Label11)
        Me.pnlListingParams.Controls.Add(Me.radAuction)
        Me.pnlListingParams.Controls.Add(Me.radAuctionTypeFixedPrice)
        Me.pnlListingParams.Controls.Add(Me.TxtReservePrice)
        Me.pnlListingParams.Controls.Add(Me.TxtStartPrice)
        Me.pnlListingParams.Controls.Add(Me.chkBuyNowImmediate)
        Me.pnlListingParams.Controls.Add(Me.TxtQuantity)
        Me.pnlListingParams.Controls.Add(Me.ChkEnableBestOffer)
        Me.pnlListingParams.Controls.Add(Me.TxtBuyItNowPrice)
        Me.pnlListingParams.Controls.Add(Me.LblDuration)
        Me.pnlListingParams.Controls.Add(Me.CboDuration)
        Me.pnlListingParams.Controls.Add(Me.LblReservePrice)
        Me.pnlListingParams.Controls.Add(Me.LblBuyItNowPrice)
        Me.pnlListingParams.Controls.Add(Me.LblStartPrice)
        Me.pnlListingParams.Location = New System.Drawing.Point(6, 180)
        Me.pnlListingParams.Name = "pnlListingParams"
        Me.pnlListingParams.Size = New System.Drawing.Size(488, 133)
        Me.pnlListingParams.TabIndex = 153
        Me.pnlListingParams.Tag = "1111"
        '
        'txtSKU
        '
        Me.txtSKU.Location = New System.Drawing.Point(37, 39)
        Me.txtSKU.Name = "txtSKU"
        Me.txtSKU.Size = New System.Drawing.Size(126, 20)
        Me.txtSKU.TabIndex = 138
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 137
        Me.Label8.Text = "SKU"
        '
        'chkPrivateListing
        '
        Me.chkPrivateListing.AutoSize = True
        Me.chkPrivateListing.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrivateListing.Location = New System.Drawing.Point(384, 93)
        Me.chkPrivateListing.Name = "chkPrivateListing"
        Me.chkPrivateListing.Size = New System.Drawing.Size(92, 17)
        Me.chkPrivateListing.TabIndex = 136
        Me.chkPrivateListing.Text = "Private Listing"
        Me.chkPrivateListing.UseVisualStyleBackColor = True
        '
        'btnStoresCatChange
        '
        Me.btnStoresCatChange.Location = New System.Drawing.Point(412, 29)
        Me.btnStoresCatChange.Name = "btnStoresCatChange"
        Me.btnStoresCatChange.Size = New System.Drawing.Size(58, 21)
        Me.btnStoresCatChange.TabIndex = 135
        Me.btnStoresCatChange.Tag = "1111"
        Me.btnStoresCatChange.Text = "Change"
        Me.btnStoresCatChange.UseVisualStyleBackColor = True
        '
        'lblStoresCategory
        '
        Me.lblStoresCategory.Location = New System.Drawing.Point(265, 33)
        Me.lblStoresCategory.Name = "lblStoresCategory"
        Me.lblStoresCategory.Size = New System.Drawing.Size(141, 13)
        Me.lblStoresCategory.TabIndex = 134
        Me.lblStoresCategory.Tag = "1111"
        Me.lblStoresCategory.Text = "None Set"
        '
        'lblStoreCat
        '
        Me.lblStoreCat.AutoSize = True
        Me.lblStoreCat.Location = New System.Drawing.Point(183, 33)
        Me.lblStoreCat.Name = "lblStoreCat"
        Me.lblStoreCat.Size = New System.Drawing.Size(80, 13)
        Me.lblStoreCat.TabIndex = 133
        Me.lblStoreCat.Tag = "1111"
        Me.lblStoreCat.Text = "Store Category:"
        '
        'radStoresFixedPrice
        '
        Me.radStoresFixedPrice.BackColor = System.Drawing.Color.Transparent
        Me.radStoresFixedPrice.Location = New System.Drawing.Point(365, 9)
        Me.radStoresFixedPrice.Name = "radStoresFixedPrice"
        Me.radStoresFixedPrice.Size = New System.Drawing.Size(111, 18)
        Me.radStoresFixedPrice.TabIndex = 132
        Me.radStoresFixedPrice.TabStop = True
        Me.radStoresFixedPrice.Tag = "1111"
        Me.radStoresFixedPrice.Text = "Stores Fixed Price"
        Me.radStoresFixedPrice.UseVisualStyleBackColor = False
        '
        'lblCurrencyString2
        '
        Me.lblCurrencyString2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurrencyString2.Location = New System.Drawing.Point(265, 72)
        Me.lblCurrencyString2.Name = "lblCurrencyString2"
        Me.lblCurrencyString2.Size = New System.Drawing.Size(31, 17)
        Me.lblCurrencyString2.TabIndex = 131
        Me.lblCurrencyString2.Tag = "1111"
        Me.lblCurrencyString2.Text = "AUD"
        Me.lblCurrencyString2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCurrencyString1
        '
        Me.lblCurrencyString1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurrencyString1.Location = New System.Drawing.Point(96, 99)
        Me.lblCurrencyString1.Name = "lblCurrencyString1"
        Me.lblCurrencyString1.Size = New System.Drawing.Size(31, 17)
        Me.lblCurrencyString1.TabIndex = 130
        Me.lblCurrencyString1.Tag = "1111"
        Me.lblCurrencyString1.Text = "AUD"
        Me.lblCurrencyString1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCurrencyString0
        '
        Me.lblCurrencyString0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurrencyString0.Location = New System.Drawing.Point(96, 72)
        Me.lblCurrencyString0.Name = "lblCurrencyString0"
        Me.lblCurrencyString0.Size = New System.Drawing.Size(31, 17)
        Me.lblCurrencyString0.TabIndex = 129
        Me.lblCurrencyString0.Tag = "1111"
        Me.lblCurrencyString0.Text = "AUD"
        Me.lblCurrencyString0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(217, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 18)
        Me.Label11.TabIndex = 128
        Me.Label11.Tag = "1111"
        Me.Label11.Text = "Quantity:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.LightBlue
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Location = New System.Drawing.Point(476, 528)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(30, 37)
        Me.Panel13.TabIndex = 155
        Me.Panel13.Tag = "1111"
        Me.Panel13.Visible = False
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.LightBlue
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.cmbPreferenceName)
        Me.Panel14.Controls.Add(Me.btnPreferences)
        Me.Panel14.Controls.Add(Me.Label4)
        Me.Panel14.Location = New System.Drawing.Point(6, 483)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(488, 35)
        Me.Panel14.TabIndex = 156
        Me.Panel14.Tag = "1111"
        '
        'cmbPreferenceName
        '
        Me.cmbPreferenceName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPreferenceName.FormattingEnabled = True
        Me.cmbPreferenceName.Location = New System.Drawing.Point(128, 7)
        Me.cmbPreferenceName.Name = "cmbPreferenceName"
        Me.cmbPreferenceName.Size = New System.Drawing.Size(189, 21)
        Me.cmbPreferenceName.TabIndex = 137
        Me.cmbPreferenceName.Tag = "1111"
        '
        'btnPreferences
        '
        Me.btnPreferences.BackColor = System.Drawing.SystemColors.Control
        Me.btnPreferences.Location = New System.Drawing.Point(358, 7)
        Me.btnPreferences.Name = "btnPreferences"
        Me.btnPreferences.Size = New System.Drawing.Size(120, 22)
        Me.btnPreferences.TabIndex = 119
        Me.btnPreferences.Tag = "1111"
        Me.btnPreferences.Text = "Preferences"
        Me.btnPreferences.UseVisualStyleBackColor = False
        '
        'pnlTemplateItem
        '
        Me.pnlTemplateItem.BackColor = System.Drawing.Color.LightBlue
        Me.pnlTemplateItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTemplateItem.Controls.Add(Me.lblMultiItemsVideoFilename)
        Me.pnlTemplateItem.Controls.Add(Me.chkMultiItemsUseVideo)
        Me.pnlTemplateItem.Controls.Add(Me.btnContract)
        Me.pnlTemplateItem.Controls.Add(Me.btnItemOK)
        Me.pnlTemplateItem.Controls.Add(Me.btnItemCancel)
        Me.pnlTemplateItem.Controls.Add(Me.btnItemRemove)
        Me.pnlTemplateItem.Controls.Add(Me.btnItemMoveDown)
        Me.pnlTemplateItem.Controls.Add(Me.btnItemAdd)
        Me.pnlTemplateItem.Controls.Add(Me.btnItemMoveUp)
        Me.pnlTemplateItem.Controls.Add(Me.btnExpand)
        Me.pnlTemplateItem.Controls.Add(Me.lblAdditionalInformation)
        Me.pnlTemplateItem.Controls.Add(Me.btnRotateTemplate)
        Me.pnlTemplateItem.Controls.Add(Me.txtAdditionalInformation)
        Me.pnlTemplateItem.Controls.Add(Me.btnFullPageEdit)
        Me.pnlTemplateItem.Controls.Add(Me.XPTable)
        Me.pnlTemplateItem.Controls.Add(Me.txtAuctionDescription)
        Me.pnlTemplateItem.Controls.Add(Me.Label9)
        Me.pnlTemplateItem.Controls.Add(Me.picItemPicture)
        Me.pnlTemplateItem.Controls.Add(Me.txtItemTitle)
        Me.pnlTemplateItem.Controls.Add(Me.txtItemDescription)
        Me.pnlTemplateItem.Controls.Add(Me.Label2)
        Me.pnlTemplateItem.Controls.Add(Me.LblDescription)
        Me.pnlTemplateItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTemplateItem.Location = New System.Drawing.Point(3, 3)
        Me.pnlTemplateItem.Name = "pnlTemplateItem"
        Me.pnlTemplateItem.Size = New System.Drawing.Size(496, 507)
        Me.pnlTemplateItem.TabIndex = 157
        Me.pnlTemplateItem.Tag = "1111"
        '
        'lblMultiItemsVideoFilename
        '
        Me.lblMultiItemsVideoFilename.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMultiItemsVideoFilename.Location = New System.Drawing.Point(198, 4)
        Me.lblMultiItemsVideoFilename.Name = "lblMultiItemsVideoFilename"
        Me.lblMultiItemsVideoFilename.Size = New System.Drawing.Size(165, 18)
        Me.lblMultiItemsVideoFilename.TabIndex = 157
        Me.lblMultiItemsVideoFilename.Tag = "1111"
        '
        'chkMultiItemsUseVideo
        '
        Me.chkMultiItemsUseVideo.AutoSize = True
        Me.chkMultiItemsUseVideo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMultiItemsUseVideo.Location = New System.Drawing.Point(369, 5)
        Me.chkMultiItemsUseVideo.Name = "chkMultiItemsUseVideo"
        Me.chkMultiItemsUseVideo.Size = New System.Drawing.Size(125, 17)
        Me.chkMultiItemsUseVideo.TabIndex = 156
        Me.chkMultiItemsUseVideo.Tag = "1111"
        Me.chkMultiItemsUseVideo.Text = "Use Video in Auction"
        Me.chkMultiItemsUseVideo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMultiItemsUseVideo.UseVisualStyleBackColor = True
        Me.chkMultiItemsUseVideo.Visible = False
        '
        'btnContract
        '
        Me.btnContract.Image = My.Resources.Resources.nav_down_right_red1
        Me.btnContract.Location = New System.Drawing.Point(-1, -1)
        Me.btnContract.Name = "btnContract"
        Me.btnContract.Size = New System.Drawing.Size(32, 32)
        Me.btnContract.TabIndex = 146
        Me.btnContract.Tag = "1111"
        Me.btnContract.UseVisualStyleBackColor = True
        Me.btnContract.Visible = False
        '
        'btnItemOK
        '
        Me.btnItemOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnItemOK.Image = My.Resources.Resources.OK_32x32
        Me.btnItemOK.Location = New System.Drawing.Point(460, 136)
        Me.btnItemOK.Name = "btnItemOK"
        Me.btnItemOK.Size = New System.Drawing.Size(36, 36)
        Me.btnItemOK.TabIndex = 145
        Me.btnItemOK.Tag = "1111"
        Me.btnItemOK.UseVisualStyleBackColor = True
        '
        'btnItemCancel
        '
        Me.btnItemCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnItemCancel.Image = My.Resources.Resources.Cancel_32x32
        Me.btnItemCancel.Location = New System.Drawing.Point(461, 174)
        Me.btnItemCancel.Name = "btnItemCancel"
        Me.btnItemCancel.Size = New System.Drawing.Size(36, 36)
        Me.btnItemCancel.TabIndex = 144
        Me.btnItemCancel.Tag = "1111"
        Me.btnItemCancel.UseVisualStyleBackColor = True
        '
        'btnItemRemove
        '
        Me.btnItemRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnItemRemove.Image = My.Resources.Resources.scroll_delete
        Me.btnItemRemove.Location = New System.Drawing.Point(461, 390)
        Me.btnItemRemove.Name = "btnItemRemove"
        Me.btnItemRemove.Size = New System.Drawing.Size(36, 36)
        Me.btnItemRemove.TabIndex = 143
        Me.btnItemRemove.Tag = "1111"
        Me.btnItemRemove.UseVisualStyleBackColor = True
        '
        'btnItemMoveDown
        '
        Me.btnItemMoveDown.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnItemMoveDown.Image = My.Resources.Resources.scroll_Down2
        Me.btnItemMoveDown.Location = New System.Drawing.Point(461, 282)
        Me.btnItemMoveDown.Name = "btnItemMoveDown"
        Me.btnItemMoveDown.Size = New System.Drawing.Size(36, 36)
        Me.btnItemMoveDown.TabIndex = 142
        Me.btnItemMoveDown.Tag = "1111"
        Me.btnItemMoveDown.UseVisualStyleBackColor = True
        '
        'btnItemAdd
        '
        Me.btnItemAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnItemAdd.Image = My.Resources.Resources.scroll_add
        Me.btnItemAdd.Location = New System.Drawing.Point(461, 136)
        Me.btnItemAdd.Name = "btnItemAdd"
        Me.btnItemAdd.Size = New System.Drawing.Size(36, 36)
        Me.btnItemAdd.TabIndex = 141
        Me.btnItemAdd.Tag = "1111"
        Me.btnItemAdd.UseVisualStyleBackColor = True
        '
        'btnItemMoveUp
        '
        Me.btnItemMoveUp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnItemMoveUp.Image = My.Resources.Resources.scroll_Up2
        Me.btnItemMoveUp.Location = New System.Drawing.Point(461, 240)
        Me.btnItemMoveUp.Name = "btnItemMoveUp"
        Me.btnItemMoveUp.Size = New System.Drawing.Size(36, 36)
        Me.btnItemMoveUp.TabIndex = 140
        Me.btnItemMoveUp.Tag = "1111"
        Me.btnItemMoveUp.UseVisualStyleBackColor = True
        '
        'btnExpand
        '
        Me.btnExpand.Image = My.Resources.Resources.nav_up_left_blue1
        Me.btnExpand.Location = New System.Drawing.Point(0, -1)
        Me.btnExpand.Name = "btnExpand"
        Me.btnExpand.Size = New System.Drawing.Size(32, 32)
        Me.btnExpand.TabIndex = 137
        Me.btnExpand.Tag = "1111"
        Me.btnExpand.UseVisualStyleBackColor = True
        '
        'lblAdditionalInformation
        '
        Me.lblAdditionalInformation.AutoSize = True
        Me.lblAdditionalInformation.Location = New System.Drawing.Point(5, 427)
        Me.lblAdditionalInformation.Name = "lblAdditionalInformation"
        Me.lblAdditionalInformation.Size = New System.Drawing.Size(108, 13)
        Me.lblAdditionalInformation.TabIndex = 5
        Me.lblAdditionalInformation.Tag = "1111"
        Me.lblAdditionalInformation.Text = "Additional Information"
        '
        'btnRotateTemplate
        '
        Me.btnRotateTemplate.Location = New System.Drawing.Point(10, 71)
        Me.btnRotateTemplate.Name = "btnRotateTemplate"
        Me.btnRotateTemplate.Size = New System.Drawing.Size(22, 20)
        Me.btnRotateTemplate.TabIndex = 136
        Me.btnRotateTemplate.Tag = "1111"
        Me.btnRotateTemplate.Text = "R"
        '
        'txtAdditionalInformation
        '
        Me.txtAdditionalInformation.Location = New System.Drawing.Point(4, 440)
        Me.txtAdditionalInformation.Multiline = True
        Me.txtAdditionalInformation.Name = "txtAdditionalInformation"
        Me.txtAdditionalInformation.Size = New System.Drawing.Size(443, 61)
        Me.txtAdditionalInformation.TabIndex = 4
        Me.txtAdditionalInformation.Tag = "1111"
        '
        'btnFullPageEdit
        '
        Me.btnFullPageEdit.Location = New System.Drawing.Point(10, 204)
        Me.btnFullPageEdit.Name = "btnFullPageEdit"
        Me.btnFullPageEdit.Size = New System.Drawing.Size(100, 22)
        Me.btnFullPageEdit.TabIndex = 130
        Me.btnFullPageEdit.Tag = "1111"
        Me.btnFullPageEdit.Text = "Add Template"
        Me.btnFullPageEdit.UseVisualStyleBackColor = True
        '
        'XPTable
        '
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.CustomEditKey = System.Windows.Forms.Keys.F9
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = DataSourceColumnBinder2
        Me.XPTable.FullRowSelect = True
        Me.XPTable.Location = New System.Drawing.Point(3, 234)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(454, 192)
        Me.XPTable.TabIndex = 3
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Tag = "1111"
        Me.XPTable.Text = "Table1"
        '
        'txtAuctionDescription
        '
        Me.txtAuctionDescription.AcceptsReturn = True
        Me.txtAuctionDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAuctionDescription.Location = New System.Drawing.Point(118, 25)
        Me.txtAuctionDescription.Name = "txtAuctionDescription"
        Me.txtAuctionDescription.Size = New System.Drawing.Size(339, 20)
        Me.txtAuctionDescription.TabIndex = 128
        Me.txtAuctionDescription.Tag = "1111"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 34)
        Me.Label9.TabIndex = 129
        Me.Label9.Tag = "1111"
        Me.Label9.Text = "Auction Description:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picItemPicture
        '
        Me.picItemPicture.BackColor = System.Drawing.Color.Transparent
        Me.picItemPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picItemPicture.Location = New System.Drawing.Point(10, 94)
        Me.picItemPicture.Name = "picItemPicture"
        Me.picItemPicture.Size = New System.Drawing.Size(100, 100)
        Me.picItemPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picItemPicture.TabIndex = 127
        Me.picItemPicture.TabStop = False
        Me.picItemPicture.Tag = "1111"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.LightBlue
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.cboPicDisplay)
        Me.Panel17.Controls.Add(Me.btnRotate)
        Me.Panel17.Controls.Add(Me.chkHomePageFeatured)
        Me.Panel17.Controls.Add(Me.chkFeaturedPlus)
        Me.Panel17.Controls.Add(Me.chkGalleryFeatured)
        Me.Panel17.Controls.Add(Me.chkGallery)
        Me.Panel17.Controls.Add(Me.picGalleryPicture)
        Me.Panel17.Controls.Add(Me.Label5)
        Me.Panel17.Controls.Add(Me.ChkHighLight)
        Me.Panel17.Controls.Add(Me.ChkBoldTitle)
        Me.Panel17.Location = New System.Drawing.Point(769, 2)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(239, 144)
        Me.Panel17.TabIndex = 159
        Me.Panel17.Tag = "1111"
        '
        'cboPicDisplay
        '
        Me.cboPicDisplay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPicDisplay.FormattingEnabled = True
        Me.cboPicDisplay.Location = New System.Drawing.Point(112, 6)
        Me.cboPicDisplay.Name = "cboPicDisplay"
        Me.cboPicDisplay.Size = New System.Drawing.Size(122, 21)
        Me.cboPicDisplay.TabIndex = 165
        Me.cboPicDisplay.Tag = "1111"
        Me.cboPicDisplay.Visible = False
        '
        'btnRotate
        '
        Me.btnRotate.BackColor = System.Drawing.SystemColors.Control
        Me.btnRotate.Image = My.Resources.Resources.Rotate_24x24
        Me.btnRotate.Location = New System.Drawing.Point(112, 114)
        Me.btnRotate.Name = "btnRotate"
        Me.btnRotate.Size = New System.Drawing.Size(24, 24)
        Me.btnRotate.TabIndex = 135
        Me.btnRotate.Tag = "1111"
        Me.btnRotate.UseVisualStyleBackColor = False
        '
        'chkHomePageFeatured
        '
        Me.chkHomePageFeatured.BackColor = System.Drawing.Color.Transparent
        Me.chkHomePageFeatured.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHomePageFeatured.Location = New System.Drawing.Point(112, 75)
        Me.chkHomePageFeatured.Name = "chkHomePageFeatured"
        Me.chkHomePageFeatured.Size = New System.Drawing.Size(129, 18)
        Me.chkHomePageFeatured.TabIndex = 134
        Me.chkHomePageFeatured.Tag = "1111"
        Me.chkHomePageFeatured.Text = "Home Page Featured"
        Me.chkHomePageFeatured.UseVisualStyleBackColor = False
        '
        'chkFeaturedPlus
        '
        Me.chkFeaturedPlus.BackColor = System.Drawing.Color.Transparent
        Me.chkFeaturedPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFeaturedPlus.Location = New System.Drawing.Point(112, 38)
        Me.chkFeaturedPlus.Name = "chkFeaturedPlus"
        Me.chkFeaturedPlus.Size = New System.Drawing.Size(112, 18)
        Me.chkFeaturedPlus.TabIndex = 133
        Me.chkFeaturedPlus.Tag = "1111"
        Me.chkFeaturedPlus.Text = "Featured Plus!"
        Me.chkFeaturedPlus.UseVisualStyleBackColor = False
        '
        'chkGalleryFeatured
        '
        Me.chkGalleryFeatured.BackColor = System.Drawing.Color.Transparent
        Me.chkGalleryFeatured.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGalleryFeatured.Location = New System.Drawing.Point(112, 57)
        Me.chkGalleryFeatured.Name = "chkGalleryFeatured"
        Me.chkGalleryFeatured.Size = New System.Drawing.Size(104, 18)
        Me.chkGalleryFeatured.TabIndex = 132
        Me.chkGalleryFeatured.Tag = "1111"
        Me.chkGalleryFeatured.Text = "Gallery Featured"
        Me.chkGalleryFeatured.UseVisualStyleBackColor = False
        '
        'chkGallery
        '
        Me.chkGallery.BackColor = System.Drawing.Color.Transparent
        Me.chkGallery.Checked = True
        Me.chkGallery.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGallery.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGallery.Location = New System.Drawing.Point(112, 20)
        Me.chkGallery.Name = "chkGallery"
        Me.chkGallery.Size = New System.Drawing.Size(104, 18)
        Me.chkGallery.TabIndex = 131
        Me.chkGallery.Tag = "1111"
        Me.chkGallery.Text = "Gallery"
        Me.chkGallery.UseVisualStyleBackColor = False
        '
        'picGalleryPicture
        '
        Me.picGalleryPicture.BackColor = System.Drawing.Color.Transparent
        Me.picGalleryPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGalleryPicture.Location = New System.Drawing.Point(6, 36)
        Me.picGalleryPicture.Name = "picGalleryPicture"
        Me.picGalleryPicture.Size = New System.Drawing.Size(100, 100)
        Me.picGalleryPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picGalleryPicture.TabIndex = 129
        Me.picGalleryPicture.TabStop = False
        Me.picGalleryPicture.Tag = "1111"
        '
        'btnLoadPreviousItem
        '
        Me.btnLoadPreviousItem.BackColor = System.Drawing.SystemColors.Control
        Me.btnLoadPreviousItem.Location = New System.Drawing.Point(71, 14)
        Me.btnLoadPreviousItem.Name = "btnLoadPreviousItem"
        Me.btnLoadPreviousItem.Size = New System.Drawing.Size(120, 26)
        Me.btnLoadPreviousItem.TabIndex = 164
        Me.btnLoadPreviousItem.Tag = "1111"
        Me.btnLoadPreviousItem.Text = "Load Previous Item"
        Me.btnLoadPreviousItem.UseVisualStyleBackColor = False
        '
        'pnlHTMLEdit
        '
        Me.pnlHTMLEdit.BackColor = System.Drawing.Color.LightBlue
        Me.pnlHTMLEdit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlHTMLEdit.Controls.Add(Me.btnExpand3)
        Me.pnlHTMLEdit.Controls.Add(Me.btnContract3)
        Me.pnlHTMLEdit.Controls.Add(Me.btnCancelDescription)
        Me.pnlHTMLEdit.Controls.Add(Me.btnAddDescription)
        Me.pnlHTMLEdit.Controls.Add(Me.txtDescription)
        Me.pnlHTMLEdit.Controls.Add(Me.btnInsertHTMLFree)
        Me.pnlHTMLEdit.Controls.Add(Me.Button2)
        Me.pnlHTMLEdit.Controls.Add(Me.HtmlEdit)
        Me.pnlHTMLEdit.Location = New System.Drawing.Point(0, 0)
        Me.pnlHTMLEdit.Name = "pnlHTMLEdit"
        Me.pnlHTMLEdit.Size = New System.Drawing.Size(500, 512)
        Me.pnlHTMLEdit.TabIndex = 160
        Me.pnlHTMLEdit.Tag = "1111"
        '
        'btnExpand3
        '
        Me.btnExpand3.Image = My.Resources.Resources.nav_up_left_blue1
        Me.btnExpand3.Location = New System.Drawing.Point(-1, -1)
        Me.btnExpand3.Name = "btnExpand3"
        Me.btnExpand3.Size = New System.Drawing.Size(32, 32)
        Me.btnExpand3.TabIndex = 171
        Me.btnExpand3.Tag = "1111"
        Me.btnExpand3.UseVisualStyleBackColor = True
        '
        'btnContract3
        '
        Me.btnContract3.Image = My.Resources.Resources.nav_down_right_red1
        Me.btnContract3.Location = New System.Drawing.Point(-1, -1)
        Me.btnContract3.Name = "btnContract3"
        Me.btnContract3.Size = New System.Drawing.Size(32, 32)
        Me.btnContract3.TabIndex = 170
        Me.btnContract3.Tag = "1111"
        Me.btnContract3.UseVisualStyleBackColor = True
        Me.btnContract3.Visible = False
        '
        'btnCancelDescription
        '
        Me.btnCancelDescription.Image = My.Resources.Resources.Cancel_32x32
        Me.btnCancelDescription.Location = New System.Drawing.Point(456, 481)
        Me.btnCancelDescription.Name = "btnCancelDescription"
        Me.btnCancelDescription.Size = New System.Drawing.Size(28, 28)
        Me.btnCancelDescription.TabIndex = 169
        Me.btnCancelDescription.Tag = "1111"
        Me.btnCancelDescription.UseVisualStyleBackColor = True
        Me.btnCancelDescription.Visible = False
        '
        'btnAddDescription
        '
        Me.btnAddDescription.Image = My.Resources.Resources.OK_32x32
        Me.btnAddDescription.Location = New System.Drawing.Point(422, 481)
        Me.btnAddDescription.Name = "btnAddDescription"
        Me.btnAddDescription.Size = New System.Drawing.Size(28, 28)
        Me.btnAddDescription.TabIndex = 168
        Me.btnAddDescription.Tag = "1111"
        Me.btnAddDescription.UseVisualStyleBackColor = True
        Me.btnAddDescription.Visible = False
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(124, 486)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(282, 20)
        Me.txtDescription.TabIndex = 167
        Me.txtDescription.Tag = "1111"
        Me.txtDescription.Visible = False
        '
        'btnInsertHTMLFree
        '
        Me.btnInsertHTMLFree.Location = New System.Drawing.Point(15, 486)
        Me.btnInsertHTMLFree.Name = "btnInsertHTMLFree"
        Me.btnInsertHTMLFree.Size = New System.Drawing.Size(103, 21)
        Me.btnInsertHTMLFree.TabIndex = 166
        Me.btnInsertHTMLFree.Tag = "1111"
        Me.btnInsertHTMLFree.Text = "Insert HTML"
        Me.btnInsertHTMLFree.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(376, 486)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 20)
        Me.Button2.TabIndex = 164
        Me.Button2.Tag = "1111"
        Me.Button2.Text = "v"
        Me.Button2.Visible = False
        '
        'HtmlEdit
        '
        Me.HtmlEdit.InnerText = Nothing
        Me.HtmlEdit.Location = New System.Drawing.Point(4, 33)
        Me.HtmlEdit.Name = "HtmlEdit"
        Me.HtmlEdit.Size = New System.Drawing.Size(490, 445)
        Me.HtmlEdit.TabIndex = 165
        Me.HtmlEdit.Tag = "1111"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(920, 692)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 37)
        Me.btnClose.TabIndex = 161
        Me.btnClose.Tag = "1111"
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'pnlPolicies
        '
        Me.pnlPolicies.BackColor = System.Drawing.Color.LightBlue
        Me.pnlPolicies.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPolicies.Controls.Add(Me.Label6)
        Me.pnlPolicies.Controls.Add(Me.Label3)
        Me.pnlPolicies.Controls.Add(Me.txtPayment)
        Me.pnlPolicies.Controls.Add(Me.txtReturns)
        Me.pnlPolicies.Location = New System.Drawing.Point(2, 1)
        Me.pnlPolicies.Name = "pnlPolicies"
        Me.pnlPolicies.Size = New System.Drawing.Size(488, 184)
        Me.pnlPolicies.TabIndex = 165
        Me.pnlPolicies.Tag = "1111"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(248, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(230, 22)
        Me.Label6.TabIndex = 121
        Me.Label6.Tag = "1111"
        Me.Label6.Text = "Payment Policy"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(12, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(230, 22)
        Me.Label3.TabIndex = 120
        Me.Label3.Tag = "1111"
        Me.Label3.Text = "Returns Policy"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPayment
        '
        Me.txtPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment.Location = New System.Drawing.Point(246, 34)
        Me.txtPayment.Multiline = True
        Me.txtPayment.Name = "txtPayment"
        Me.txtPayment.Size = New System.Drawing.Size(232, 140)
        Me.txtPayment.TabIndex = 1
        Me.txtPayment.Tag = "1111"
        '
        'txtReturns
        '
        Me.txtReturns.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtReturns.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturns.Location = New System.Drawing.Point(10, 34)
        Me.txtReturns.Multiline = True
        Me.txtReturns.Name = "txtReturns"
        Me.txtReturns.Size = New System.Drawing.Size(232, 140)
        Me.txtReturns.TabIndex = 0
        Me.txtReturns.Tag = "1111"
        '
        'pnlMultiPics
        '
        Me.pnlMultiPics.BackColor = System.Drawing.Color.LightBlue
        Me.pnlMultiPics.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMultiPics.Controls.Add(Me.lblMultiPicsVideoFilename)
        Me.pnlMultiPics.Controls.Add(Me.chkMultiPicsVideo)
        Me.pnlMultiPics.Controls.Add(Me.btnInsertCancel)
        Me.pnlMultiPics.Controls.Add(Me.btnInsertOK)
        Me.pnlMultiPics.Controls.Add(Me.txtHTMLInsert)
        Me.pnlMultiPics.Controls.Add(Me.btnInsertHTML)
        Me.pnlMultiPics.Controls.Add(Me.HtmlEditMP)
        Me.pnlMultiPics.Controls.Add(Me.btnExpand2)
        Me.pnlMultiPics.Controls.Add(Me.btnContract2)
        Me.pnlMultiPics.Controls.Add(Me.btnChooseTemplate)
        Me.pnlMultiPics.Controls.Add(Me.btnChoosePictures)
        Me.pnlMultiPics.Controls.Add(Me.txtAuctionDesc)
        Me.pnlMultiPics.Controls.Add(Me.Label10)
        Me.pnlMultiPics.Controls.Add(Me.FlowPanel)
        Me.pnlMultiPics.Location = New System.Drawing.Point(0, 0)
        Me.pnlMultiPics.Name = "pnlMultiPics"
        Me.pnlMultiPics.Size = New System.Drawing.Size(502, 512)
        Me.pnlMultiPics.TabIndex = 166
        Me.pnlMultiPics.Tag = "1111"
        '
        'lblMultiPicsVideoFilename
        '
        Me.lblMultiPicsVideoFilename.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMultiPicsVideoFilename.Location = New System.Drawing.Point(328, 24)
        Me.lblMultiPicsVideoFilename.Name = "lblMultiPicsVideoFilename"
        Me.lblMultiPicsVideoFilename.Size = New System.Drawing.Size(165, 18)
        Me.lblMultiPicsVideoFilename.TabIndex = 155
        Me.lblMultiPicsVideoFilename.Tag = "1111"
        '
        'chkMultiPicsVideo
        '
        Me.chkMultiPicsVideo.AutoSize = True
        Me.chkMultiPicsVideo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMultiPicsVideo.Location = New System.Drawing.Point(359, 5)
        Me.chkMultiPicsVideo.Name = "chkMultiPicsVideo"
        Me.chkMultiPicsVideo.Size = New System.Drawing.Size(125, 17)
        Me.chkMultiPicsVideo.TabIndex = 154
        Me.chkMultiPicsVideo.Tag = "1111"
        Me.chkMultiPicsVideo.Text = "Use Video in Auction"
        Me.chkMultiPicsVideo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMultiPicsVideo.UseVisualStyleBackColor = True
        Me.chkMultiPicsVideo.Visible = False
        '
        'btnInsertCancel
        '
        Me.btnInsertCancel.Image = My.Resources.Resources.Cancel_32x32
        Me.btnInsertCancel.Location = New System.Drawing.Point(456, 481)
        Me.btnInsertCancel.Name = "btnInsertCancel"
        Me.btnInsertCancel.Size = New System.Drawing.Size(28, 28)
        Me.btnInsertCancel.TabIndex = 153
        Me.btnInsertCancel.Tag = "1111"
        Me.btnInsertCancel.UseVisualStyleBackColor = True
        Me.btnInsertCancel.Visible = False
        '
        'btnInsertOK
        '
        Me.btnInsertOK.Image = My.Resources.Resources.OK_32x32
        Me.btnInsertOK.Location = New System.Drawing.Point(422, 481)
        Me.btnInsertOK.Name = "btnInsertOK"
        Me.btnInsertOK.Size = New System.Drawing.Size(28, 28)
        Me.btnInsertOK.TabIndex = 152
        Me.btnInsertOK.Tag = "1111"
        Me.btnInsertOK.UseVisualStyleBackColor = True
        Me.btnInsertOK.Visible = False
        '
        'txtHTMLInsert
        '
        Me.txtHTMLInsert.Location = New System.Drawing.Point(124, 486)
        Me.txtHTMLInsert.Name = "txtHTMLInsert"
        Me.txtHTMLInsert.Size = New System.Drawing.Size(282, 20)
        Me.txtHTMLInsert.TabIndex = 151
        Me.txtHTMLInsert.Tag = "1111"
        Me.txtHTMLInsert.Visible = False
        '
        'btnInsertHTML
        '
        Me.btnInsertHTML.Location = New System.Drawing.Point(15, 486)
        Me.btnInsertHTML.Name = "btnInsertHTML"
        Me.btnInsertHTML.Size = New System.Drawing.Size(103, 21)
        Me.btnInsertHTML.TabIndex = 150
        Me.btnInsertHTML.Tag = "1111"
        Me.btnInsertHTML.Text = "Insert HTML"
        Me.btnInsertHTML.UseVisualStyleBackColor = True
        '
        'HtmlEditMP
        '
        Me.HtmlEditMP.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.HtmlEditMP.InnerText = Nothing
        Me.HtmlEditMP.Location = New System.Drawing.Point(8, 183)
        Me.HtmlEditMP.Name = "HtmlEditMP"
        Me.HtmlEditMP.Size = New System.Drawing.Size(481, 297)
        Me.HtmlEditMP.TabIndex = 149
        Me.HtmlEditMP.Tag = "1111"
        '
        'btnExpand2
        '
        Me.btnExpand2.Image = My.Resources.Resources.nav_up_left_blue1
        Me.btnExpand2.Location = New System.Drawing.Point(-1, 0)
        Me.btnExpand2.Name = "btnExpand2"
        Me.btnExpand2.Size = New System.Drawing.Size(32, 32)
        Me.btnExpand2.TabIndex = 148
        Me.btnExpand2.Tag = "1111"
        Me.btnExpand2.UseVisualStyleBackColor = True
        '
        'btnContract2
        '
        Me.btnContract2.Image = My.Resources.Resources.nav_down_right_red1
        Me.btnContract2.Location = New System.Drawing.Point(-1, -1)
        Me.btnContract2.Name = "btnContract2"
        Me.btnContract2.Size = New System.Drawing.Size(32, 32)
        Me.btnContract2.TabIndex = 147
        Me.btnContract2.Tag = "1111"
        Me.btnContract2.UseVisualStyleBackColor = True
        Me.btnContract2.Visible = False
        '
        'btnChooseTemplate
        '
        Me.btnChooseTemplate.Location = New System.Drawing.Point(198, 13)
        Me.btnChooseTemplate.Name = "btnChooseTemplate"
        Me.btnChooseTemplate.Size = New System.Drawing.Size(117, 23)
        Me.btnChooseTemplate.TabIndex = 135
        Me.btnChooseTemplate.Tag = "1111"
        Me.btnChooseTemplate.Text = "Choose Template"
        Me.btnChooseTemplate.UseVisualStyleBackColor = True
        '
        'btnChoosePictures
        '
        Me.btnChoosePictures.Location = New System.Drawing.Point(49, 13)
        Me.btnChoosePictures.Name = "btnChoosePictures"
        Me.btnChoosePictures.Size = New System.Drawing.Size(113, 23)
        Me.btnChoosePictures.TabIndex = 132
        Me.btnChoosePictures.Tag = "1111"
        Me.btnChoosePictures.Text = "Choose Pictures"
        Me.btnChoosePictures.UseVisualStyleBackColor = True
        '
        'txtAuctionDesc
        '
        Me.txtAuctionDesc.AcceptsReturn = True
        Me.txtAuctionDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAuctionDesc.Location = New System.Drawing.Point(108, 152)
        Me.txtAuctionDesc.Name = "txtAuctionDesc"
        Me.txtAuctionDesc.Size = New System.Drawing.Size(384, 23)
        Me.txtAuctionDesc.TabIndex = 131
        Me.txtAuctionDesc.Tag = "1111"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 146)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 34)
        Me.Label10.TabIndex = 130
        Me.Label10.Tag = "1111"
        Me.Label10.Text = "Auction Description:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowPanel
        '
        Me.FlowPanel.AutoScroll = True
        Me.FlowPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowPanel.Location = New System.Drawing.Point(11, 48)
        Me.FlowPanel.Name = "FlowPanel"
        Me.FlowPanel.Size = New System.Drawing.Size(481, 95)
        Me.FlowPanel.TabIndex = 0
        Me.FlowPanel.Tag = "1111"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CtlShipping1)
        Me.Panel1.Location = New System.Drawing.Point(6, 317)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(488, 164)
        Me.Panel1.TabIndex = 170
        Me.Panel1.Tag = "1111"
        '
        'CtlShipping1
        '
        Me.CtlShipping1.BackColor = System.Drawing.Color.LightBlue
        Me.CtlShipping1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlShipping1.Location = New System.Drawing.Point(0, 0)
        Me.CtlShipping1.Name = "CtlShipping1"
        Me.CtlShipping1.Size = New System.Drawing.Size(486, 162)
        Me.CtlShipping1.TabIndex = 169
        Me.CtlShipping1.Tag = ""
        '
        'tabCtlPaymentPolicies
        '
        Me.tabCtlPaymentPolicies.Controls.Add(Me.tabPaymentShipping)
        Me.tabCtlPaymentPolicies.Controls.Add(Me.tabPolicies)
        Me.tabCtlPaymentPolicies.Location = New System.Drawing.Point(4, 523)
        Me.tabCtlPaymentPolicies.Name = "tabCtlPaymentPolicies"
        Me.tabCtlPaymentPolicies.SelectedIndex = 0
        Me.tabCtlPaymentPolicies.Size = New System.Drawing.Size(502, 211)
        Me.tabCtlPaymentPolicies.TabIndex = 171
        Me.tabCtlPaymentPolicies.Tag = "1111"
        '
        'tabPaymentShipping
        '
        Me.tabPaymentShipping.Controls.Add(Me.pnlPaymentInstructions)
        Me.tabPaymentShipping.Location = New System.Drawing.Point(4, 22)
        Me.tabPaymentShipping.Name = "tabPaymentShipping"
        Me.tabPaymentShipping.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPaymentShipping.Size = New System.Drawing.Size(494, 185)
        Me.tabPaymentShipping.TabIndex = 0
        Me.tabPaymentShipping.Text = "Payment & Shipping"
        Me.tabPaymentShipping.UseVisualStyleBackColor = True
        '
        'tabPolicies
        '
        Me.tabPolicies.Controls.Add(Me.pnlPolicies)
        Me.tabPolicies.Location = New System.Drawing.Point(4, 22)
        Me.tabPolicies.Name = "tabPolicies"
        Me.tabPolicies.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPolicies.Size = New System.Drawing.Size(494, 185)
        Me.tabPolicies.TabIndex = 1
        Me.tabPolicies.Text = "Returns & Payment Policies"
        Me.tabPolicies.UseVisualStyleBackColor = True
        '
        'tabCtlListingType
        '
        Me.tabCtlListingType.Controls.Add(Me.tabMultiPics)
        Me.tabCtlListingType.Controls.Add(Me.tabMultiItems)
        Me.tabCtlListingType.Controls.Add(Me.tabFreeEdit)
        Me.tabCtlListingType.Location = New System.Drawing.Point(500, 152)
        Me.tabCtlListingType.Name = "tabCtlListingType"
        Me.tabCtlListingType.SelectedIndex = 0
        Me.tabCtlListingType.Size = New System.Drawing.Size(510, 539)
        Me.tabCtlListingType.TabIndex = 172
        Me.tabCtlListingType.Tag = "1111"
        '
        'tabMultiPics
        '
        Me.tabMultiPics.Controls.Add(Me.pnlMultiPics)
        Me.tabMultiPics.Location = New System.Drawing.Point(4, 22)
        Me.tabMultiPics.Name = "tabMultiPics"
        Me.tabMultiPics.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMultiPics.Size = New System.Drawing.Size(502, 513)
        Me.tabMultiPics.TabIndex = 0
        Me.tabMultiPics.Text = "Template Listing"
        Me.tabMultiPics.UseVisualStyleBackColor = True
        '
        'tabMultiItems
        '
        Me.tabMultiItems.Controls.Add(Me.pnlTemplateItem)
        Me.tabMultiItems.Location = New System.Drawing.Point(4, 22)
        Me.tabMultiItems.Name = "tabMultiItems"
        Me.tabMultiItems.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMultiItems.Size = New System.Drawing.Size(502, 513)
        Me.tabMultiItems.TabIndex = 1
        Me.tabMultiItems.Text = "Pictures with Text"
        Me.tabMultiItems.UseVisualStyleBackColor = True
        '
        'tabFreeEdit
        '
        Me.tabFreeEdit.Controls.Add(Me.pnlHTMLEdit)
        Me.tabFreeEdit.Location = New System.Drawing.Point(4, 22)
        Me.tabFreeEdit.Name = "tabFreeEdit"
        Me.tabFreeEdit.Size = New System.Drawing.Size(502, 513)
        Me.tabFreeEdit.TabIndex = 2
        Me.tabFreeEdit.Text = "Free Edit"
        Me.tabFreeEdit.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.BackColor = System.Drawing.Color.Aqua
        Me.btnPreview.Image = My.Resources.Resources.environment_view
        Me.btnPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreview.Location = New System.Drawing.Point(714, 692)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(90, 37)
        Me.btnPreview.TabIndex = 168
        Me.btnPreview.Tag = "1111"
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPreview.UseVisualStyleBackColor = False
        '
        'BtnAddItem
        '
        Me.BtnAddItem.BackColor = System.Drawing.Color.MediumPurple
        Me.BtnAddItem.Image = My.Resources.Resources.package_ok
        Me.BtnAddItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddItem.Location = New System.Drawing.Point(817, 692)
        Me.BtnAddItem.Name = "BtnAddItem"
        Me.BtnAddItem.Size = New System.Drawing.Size(90, 37)
        Me.BtnAddItem.TabIndex = 71
        Me.BtnAddItem.Tag = "1111"
        Me.BtnAddItem.Text = "List Item"
        Me.BtnAddItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAddItem.UseVisualStyleBackColor = False
        '
        'btnStoreItem
        '
        Me.btnStoreItem.BackColor = System.Drawing.SystemColors.Control
        Me.btnStoreItem.Image = My.Resources.Resources.cd_new
        Me.btnStoreItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStoreItem.Location = New System.Drawing.Point(508, 692)
        Me.btnStoreItem.Name = "btnStoreItem"
        Me.btnStoreItem.Size = New System.Drawing.Size(90, 37)
        Me.btnStoreItem.TabIndex = 128
        Me.btnStoreItem.Tag = "1111"
        Me.btnStoreItem.Text = "Save Item"
        Me.btnStoreItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStoreItem.UseVisualStyleBackColor = False
        '
        'BtnVerifyAddItem
        '
        Me.BtnVerifyAddItem.BackColor = System.Drawing.SystemColors.Control
        Me.BtnVerifyAddItem.Image = My.Resources.Resources.money21
        Me.BtnVerifyAddItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnVerifyAddItem.Location = New System.Drawing.Point(611, 692)
        Me.BtnVerifyAddItem.Name = "BtnVerifyAddItem"
        Me.BtnVerifyAddItem.Size = New System.Drawing.Size(90, 37)
        Me.BtnVerifyAddItem.TabIndex = 87
        Me.BtnVerifyAddItem.Tag = "1111"
        Me.BtnVerifyAddItem.Text = "eBay Fees"
        Me.BtnVerifyAddItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnVerifyAddItem.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightBlue
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnLoadPreviousItem)
        Me.Panel2.Location = New System.Drawing.Point(500, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(263, 52)
        Me.Panel2.TabIndex = 173
        Me.Panel2.Tag = "1111"
        '
        'pnlCharity
        '
        Me.pnlCharity.BackColor = System.Drawing.Color.LightBlue
        Me.pnlCharity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCharity.Controls.Add(Me.chkCharityDonate)
        Me.pnlCharity.Controls.Add(Me.Label7)
        Me.pnlCharity.Controls.Add(Me.Label1)
        Me.pnlCharity.Controls.Add(Me.cboCharityPercentage)
        Me.pnlCharity.Controls.Add(Me.cboCharityName)
        Me.pnlCharity.Location = New System.Drawing.Point(500, 60)
        Me.pnlCharity.Name = "pnlCharity"
        Me.pnlCharity.Size = New System.Drawing.Size(263, 86)
        Me.pnlCharity.TabIndex = 174
        Me.pnlCharity.Tag = "1111"
        '
        'chkCharityDonate
        '
        Me.chkCharityDonate.AutoSize = True
        Me.chkCharityDonate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCharityDonate.Location = New System.Drawing.Point(146, 3)
        Me.chkCharityDonate.Name = "chkCharityDonate"
        Me.chkCharityDonate.Size = New System.Drawing.Size(112, 17)
        Me.chkCharityDonate.TabIndex = 4
        Me.chkCharityDonate.Text = "Donate To Charity"
        Me.chkCharityDonate.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Percentage"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Charity Name"
        '
        'cboCharityPercentage
        '
        Me.cboCharityPercentage.FormattingEnabled = True
        Me.cboCharityPercentage.Location = New System.Drawing.Point(80, 52)
        Me.cboCharityPercentage.Name = "cboCharityPercentage"
        Me.cboCharityPercentage.Size = New System.Drawing.Size(86, 21)
        Me.cboCharityPercentage.TabIndex = 1
        '
        'cboCharityName
        '
        Me.cboCharityName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCharityName.FormattingEnabled = True
        Me.cboCharityName.Location = New System.Drawing.Point(80, 26)
        Me.cboCharityName.Name = "cboCharityName"
        Me.cboCharityName.Size = New System.Drawing.Size(178, 21)
        Me.cboCharityName.TabIndex = 0
        '
        'tclmCategoryId
        '
        Me.tclmCategoryId.Text = "CategoryId"
        Me.tclmCategoryId.Visible = False
        '
        'tclmCategoryName
        '
        Me.tclmCategoryName.Text = "Category Name"
        Me.tclmCategoryName.Width = 280
        '
        'pclmMatch
        '
        Me.pclmMatch.Text = "Match"
        Me.pclmMatch.Width = 100
        '
        'chkCrossBorders
        '
        Me.chkCrossBorders.AutoSize = True
        Me.chkCrossBorders.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCrossBorders.Location = New System.Drawing.Point(337, 114)
        Me.chkCrossBorders.Name = "chkCrossBorders"
        Me.chkCrossBorders.Size = New System.Drawing.Size(139, 17)
        Me.chkCrossBorders.TabIndex = 139
        Me.chkCrossBorders.Text = "Cross Borders (upgrade)"
        Me.chkCrossBorders.UseVisualStyleBackColor = True
        Me.chkCrossBorders.Visible = False
        '
        'FrmAddTemplateItem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.tabCtlListingType)
        Me.Controls.Add(Me.tabCtlPaymentPolicies)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.pnlCategory)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.BtnAddItem)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.pnlListingParams)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.btnStoreItem)
        Me.Controls.Add(Me.CboListType)
        Me.Controls.Add(Me.LblListType)
        Me.Controls.Add(Me.BtnVerifyAddItem)
        Me.Controls.Add(Me.grpResults)
        Me.Controls.Add(Me.pnlCharity)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TxtApplicationData)
        Me.Controls.Add(Me.lblApplicationData)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAddTemplateItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Listing"
        Me.grpResults.ResumeLayout(False)
        Me.grpResults.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.pnlCategory.ResumeLayout(False)
        Me.pnlSuggestedCategories.ResumeLayout(False)
        Me.pnlSuggestedCategories.PerformLayout()
        CType(Me.XPTableCat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaymentInstructions.ResumeLayout(False)
        Me.pnlPaymentInstructions.PerformLayout()
        Me.pnlListingParams.ResumeLayout(False)
        Me.pnlListingParams.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.pnlTemplateItem.ResumeLayout(False)
        Me.pnlTemplateItem.PerformLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picItemPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        CType(Me.picGalleryPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHTMLEdit.ResumeLayout(False)
        Me.pnlHTMLEdit.PerformLayout()
        Me.pnlPolicies.ResumeLayout(False)
        Me.pnlPolicies.PerformLayout()
        Me.pnlMultiPics.ResumeLayout(False)
        Me.pnlMultiPics.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.tabCtlPaymentPolicies.ResumeLayout(False)
        Me.tabPaymentShipping.ResumeLayout(False)
        Me.tabPolicies.ResumeLayout(False)
        Me.tabCtlListingType.ResumeLayout(False)
        Me.tabMultiPics.ResumeLayout(False)
        Me.tabMultiItems.ResumeLayout(False)
        Me.tabFreeEdit.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlCharity.ResumeLayout(False)
        Me.pnlCharity.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
