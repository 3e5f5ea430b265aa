<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateListing
    Inherits System.Windows.Forms.Form

    Private UseAutoScroll As Boolean
    Private StoreCatId1 As Integer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlCharity As System.Windows.Forms.Panel
    Friend WithEvents chkCharityDonate As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboCharityPercentage As System.Windows.Forms.ComboBox
    Friend WithEvents cboCharityName As System.Windows.Forms.ComboBox
    Private StoreCatId2 As Integer
    Friend WithEvents chkPrivateListing As System.Windows.Forms.CheckBox
    Friend WithEvents txtSKU As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkCrossBorders As System.Windows.Forms.CheckBox
    Friend WithEvents chkMoneyXfer As System.Windows.Forms.CheckBox
    Friend WithEvents lblItemCondition As System.Windows.Forms.Label
    Friend WithEvents ddlItemCondition As System.Windows.Forms.ComboBox
    Private SavedItemId As Integer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents OpenFileDialogIMG As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BtnVerifyAddItem As System.Windows.Forms.Button
    Friend WithEvents grpResults As System.Windows.Forms.GroupBox
    Friend WithEvents LblItemId As System.Windows.Forms.Label
    Friend WithEvents TxtItemId As System.Windows.Forms.TextBox
    Friend WithEvents TxtListingFee As System.Windows.Forms.TextBox
    Friend WithEvents LblListingFee As System.Windows.Forms.Label
    Friend WithEvents BtnAddItem As System.Windows.Forms.Button
    Friend WithEvents CboListType As System.Windows.Forms.ComboBox
    Friend WithEvents LblListType As System.Windows.Forms.Label
    Friend WithEvents TxtApplicationData As System.Windows.Forms.TextBox
    Friend WithEvents lblApplicationData As System.Windows.Forms.Label
    Friend WithEvents lblCategory2 As System.Windows.Forms.Label
    Friend WithEvents ChkEnableBestOffer As System.Windows.Forms.CheckBox
    Friend WithEvents CboDuration As System.Windows.Forms.ComboBox
    Friend WithEvents TxtLocation As System.Windows.Forms.TextBox
    Friend WithEvents LblLocation As System.Windows.Forms.Label
    Friend WithEvents LblDuration As System.Windows.Forms.Label
    Friend WithEvents TxtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents LblQuantity As System.Windows.Forms.Label
    Friend WithEvents TxtBuyItNowPrice As System.Windows.Forms.TextBox
    Friend WithEvents TxtReservePrice As System.Windows.Forms.TextBox
    Friend WithEvents TxtStartPrice As System.Windows.Forms.TextBox
    Friend WithEvents LblCategory As System.Windows.Forms.Label
    Friend WithEvents LblStartPrice As System.Windows.Forms.Label
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblBuyItNowPrice As System.Windows.Forms.Label
    Friend WithEvents LblReservePrice As System.Windows.Forms.Label
    Friend WithEvents HoverButtonBand1 As Lybra.Forms.Controls.HoverButtonBand
    Friend WithEvents HoverButtonBand2 As Lybra.Forms.Controls.HoverButtonBand
    Friend WithEvents ChkHighLight As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoldTitle As System.Windows.Forms.CheckBox
    Friend WithEvents chkBuyNowImmediate As System.Windows.Forms.CheckBox
    Friend WithEvents HoverButtonBand5 As Lybra.Forms.Controls.HoverButtonBand
    Friend WithEvents lblSubtitle As System.Windows.Forms.Label
    Friend WithEvents TxtSubtitle As System.Windows.Forms.TextBox
    Friend WithEvents TxtTitle As System.Windows.Forms.TextBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents radAuctionTypeFixedPrice As System.Windows.Forms.RadioButton
    Friend WithEvents radAuction As System.Windows.Forms.RadioButton
    Friend WithEvents txtItemTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtItemDescription As System.Windows.Forms.TextBox
    Friend WithEvents picItemPicture As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkEscrow As System.Windows.Forms.CheckBox
    Friend WithEvents chkCreditCards As System.Windows.Forms.CheckBox
    Friend WithEvents chkOther As System.Windows.Forms.CheckBox
    Friend WithEvents chkPersonalCheque As System.Windows.Forms.CheckBox
    Friend WithEvents chkPostalorder As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaypal As System.Windows.Forms.CheckBox
    Friend WithEvents txtPaypalemail As System.Windows.Forms.Label
    Friend WithEvents ListPictures As System.Windows.Forms.ListBox
    Friend WithEvents HoverGradientButton1 As Lybra.Forms.Controls.HoverGradientButton
    Friend WithEvents btnStoreItem As System.Windows.Forms.Button
    Friend WithEvents chkGalleryOption As System.Windows.Forms.CheckBox
    Friend WithEvents chkFeaturedCategoryAuction As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents picGalleryPicture As System.Windows.Forms.PictureBox
    Friend WithEvents btnPaymentReturn As System.Windows.Forms.Button
    Friend WithEvents btnPaymentsPostTo As System.Windows.Forms.Button
    Friend WithEvents txtCategory As System.Windows.Forms.Label
    Friend WithEvents txtCategory2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents pnlCategory As System.Windows.Forms.Panel
    Friend WithEvents pnlListingParams As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents pnlTemplateItem As System.Windows.Forms.Panel
    Friend WithEvents pnlHTMLEdit As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkGallery As System.Windows.Forms.CheckBox
    Friend WithEvents chkGalleryFeatured As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents chkFeaturedPlus As System.Windows.Forms.CheckBox
    Friend WithEvents chkHomePageFeatured As System.Windows.Forms.CheckBox
    Friend WithEvents btnLoadPreviousItem As System.Windows.Forms.Button
    Friend WithEvents pnlPaymentInstructions As System.Windows.Forms.Panel
    Friend WithEvents pnlPolicies As System.Windows.Forms.Panel
    Friend WithEvents txtReturns As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents HtmlEdit As Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
    Friend WithEvents txtAuctionDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblAdditionalInformation As System.Windows.Forms.Label
    Friend WithEvents txtAdditionalInformation As System.Windows.Forms.TextBox
    Friend WithEvents btnFullPageEdit As System.Windows.Forms.Button
    Friend WithEvents btnRotateTemplate As System.Windows.Forms.Button
    Friend WithEvents btnItemSpecifics As System.Windows.Forms.Button
    Friend WithEvents btnPreferences As System.Windows.Forms.Button
    Friend WithEvents btnExpand As System.Windows.Forms.Button
    Friend WithEvents btnItemMoveUp As System.Windows.Forms.Button
    Friend WithEvents btnItemAdd As System.Windows.Forms.Button
    Friend WithEvents btnItemCancel As System.Windows.Forms.Button
    Friend WithEvents btnItemRemove As System.Windows.Forms.Button
    Friend WithEvents btnItemMoveDown As System.Windows.Forms.Button
    Friend WithEvents btnItemOK As System.Windows.Forms.Button
    Friend WithEvents btnPopularKeywords As System.Windows.Forms.Button
    Friend WithEvents lstPopularKeywords As System.Windows.Forms.ListBox
    Friend WithEvents btnRestoreCategory As System.Windows.Forms.Button
    Friend WithEvents btnSuggestedCategories As System.Windows.Forms.Button
    Friend WithEvents pnlSuggestedCategories As System.Windows.Forms.Panel
    Friend WithEvents btnSuggestedCategoriesGo As System.Windows.Forms.Button
    Friend WithEvents txtKeyword2 As System.Windows.Forms.TextBox
    Friend WithEvents cboAndOr As System.Windows.Forms.ComboBox
    Friend WithEvents txtKeyword1 As System.Windows.Forms.TextBox
    Friend WithEvents XPTableCat As XPTable.Models.Table
    Friend WithEvents tclmCategoryId As XPTable.Models.TextColumn
    Friend WithEvents TableModel2 As XPTable.Models.TableModel
    Friend WithEvents tclmCategoryName As XPTable.Models.TextColumn
    Friend WithEvents pclmMatch As XPTable.Models.ProgressBarColumn
    Friend WithEvents ColumnModel2 As XPTable.Models.ColumnModel
    Friend WithEvents btnAddCat2 As System.Windows.Forms.Button
    Friend WithEvents btnAddCat1 As System.Windows.Forms.Button
    Friend WithEvents cboCategory2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCategory1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPreferenceName As System.Windows.Forms.ComboBox
    Friend WithEvents cboPicDisplay As System.Windows.Forms.ComboBox
    Friend WithEvents pnlMultiPics As System.Windows.Forms.Panel
    Friend WithEvents FlowPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents txtAuctionDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnChoosePictures As System.Windows.Forms.Button
    Friend WithEvents btnChooseTemplate As System.Windows.Forms.Button
    Friend WithEvents btnContract As System.Windows.Forms.Button
    Friend WithEvents btnExpand2 As System.Windows.Forms.Button
    Friend WithEvents btnContract2 As System.Windows.Forms.Button
    Friend WithEvents HtmlEditMP As Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
    Friend WithEvents Cat2Button As System.Windows.Forms.Button
    Friend WithEvents Cat1Button As System.Windows.Forms.Button
    Friend WithEvents btnInsertHTML As System.Windows.Forms.Button
    Friend WithEvents btnInsertCancel As System.Windows.Forms.Button
    Friend WithEvents btnInsertOK As System.Windows.Forms.Button
    Friend WithEvents txtHTMLInsert As System.Windows.Forms.TextBox
    Friend WithEvents btnCancelDescription As System.Windows.Forms.Button
    Friend WithEvents btnAddDescription As System.Windows.Forms.Button
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnInsertHTMLFree As System.Windows.Forms.Button
    Friend WithEvents btnExpand3 As System.Windows.Forms.Button
    Friend WithEvents btnContract3 As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents CtlShipToLocations As ctlShipToLocations
    Friend WithEvents CtlShipping1 As ctlShipping
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tabCtlPaymentPolicies As System.Windows.Forms.TabControl
    Friend WithEvents tabPaymentShipping As System.Windows.Forms.TabPage
    Friend WithEvents tabPolicies As System.Windows.Forms.TabPage
    Friend WithEvents tabCtlListingType As System.Windows.Forms.TabControl
    Friend WithEvents tabMultiPics As System.Windows.Forms.TabPage
    Friend WithEvents tabMultiItems As System.Windows.Forms.TabPage
    Friend WithEvents tabFreeEdit As System.Windows.Forms.TabPage
    Friend WithEvents chkMultiPicsVideo As System.Windows.Forms.CheckBox
    Friend WithEvents lblMultiPicsVideoFilename As System.Windows.Forms.Label
    Friend WithEvents lblMultiItemsVideoFilename As System.Windows.Forms.Label
    Friend WithEvents chkMultiItemsUseVideo As System.Windows.Forms.CheckBox
    Friend WithEvents lblCurrencyString0 As System.Windows.Forms.Label
    Friend WithEvents lblCurrencyString2 As System.Windows.Forms.Label
    Friend WithEvents lblCurrencyString1 As System.Windows.Forms.Label
    Friend WithEvents radStoresFixedPrice As System.Windows.Forms.RadioButton
    Friend WithEvents btnStoresCatChange As System.Windows.Forms.Button
    Friend WithEvents lblStoresCategory As System.Windows.Forms.Label
    Friend WithEvents lblStoreCat As System.Windows.Forms.Label
    Friend WithEvents btnRotate As System.Windows.Forms.Button
    Private TemplateItemTitles As cTemplates.TemplateItemType
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Private startingup As Boolean
    Private GalleryURL As String
    Private GalleryIndex As Integer
    Private mPaymentMethod As eBay.Service.Core.Soap.BuyerPaymentMethodCodeType()
    Private mShippingServiceOption As eBay.Service.Core.Soap.ShippingServiceOptionsType()
    Private frmResizer As New ControlResizer
    Private temp1Resizer As New cPanelResizer
    Private temp2Resizer As New cPanelResizer
    Private temp3Resizer As New cPanelResizer
    Private EditingItem As Integer
    Private UpdatingCategory As Boolean
    Private TemplateImageRotated As Integer
    Private pnlTemplatex As Integer
    Private pnlTemplatey As Integer
    Private pnlTemplateWidth As Integer
    Private pnlTemplateHeight As Integer
    Private pnlCategoryHeight As Integer
    Private PanelListingX As Integer
    Private PanelListingY As Integer
    Private PanelListingWidth As Integer
    Private PanelListingHeight As Integer
End Class
