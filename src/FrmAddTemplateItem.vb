' Declares the fields of a Windows Forms window for setting up an eBay listing. The controls cover
' the title, subtitle, description, prices, quantity, duration and location, plus checkboxes for
' listing upgrades and accepted payment methods. There are also picture and gallery image
' controls, charity and store-category choices, and an ApiContext from the eBay .NET SDK. The
' imports supply the SDK call, SOAP type and core namespaces that several field types come from.
' Only fields are declared, so no order of calls between members is fixed by this code.
Imports eBay.Service.Call
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk
Imports System.Threading
Imports System.Drawing.Image
Imports Microsoft.ConsultingServices.HtmlEditor
Imports System.Math


Partial Public Class FrmAddTemplateItem
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' A class-level Dim is Private, the same access as the fields marked Private below, and a
    ''' Boolean starts as False.
    ''' </summary>
    Dim UseAutoScroll As Boolean
    ''' <summary>
    ''' An Integer field starts at 0, which is neither of the two noted markers, so it needs an
    ''' assignment before a check against -1 or -2 means anything.
    ''' </summary>
    Private StoreCatId1 As Integer 'note: -1=not there; -2 = not chosen
    ''' <summary>
    ''' WithEvents lets methods with a Handles clause receive events from these controls. Assigning
    ''' a new control to such a field moves those handlers to the new control. Friend access opens
    ''' the controls to the rest of the assembly.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlCharity As System.Windows.Forms.Panel
    Friend WithEvents chkCharityDonate As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboCharityPercentage As System.Windows.Forms.ComboBox
    Friend WithEvents cboCharityName As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Uses the same two markers as StoreCatId1, so both store category slots are read the same
    ''' way.
    ''' </summary>
    Private StoreCatId2 As Integer 'note: -1=not there; -2 = not chosen
    Friend WithEvents chkPrivateListing As System.Windows.Forms.CheckBox
    Friend WithEvents txtSKU As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkCrossBorders As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Held as a 32-bit Integer, so an id above Integer.MaxValue (2147483647) cannot be stored here
    ''' without overflow.
    ''' </summary>
    Dim SavedItemId As Integer
#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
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
    ''' <summary>
    ''' HoverButtonBand and HoverGradientButton come from the Lybra.Forms.Controls library rather
    ''' than System.Windows.Forms, so that library has to be referenced for the form to build.
    ''' </summary>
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
    ''' <summary>
    ''' Despite the txt prefix, this is a Label, so it can show text but the user cannot type into
    ''' it.
    ''' </summary>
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
    ''' <summary>
    ''' Also a Label despite its txt prefix, as is txtCategory2, so category text set here is
    ''' display-only.
    ''' </summary>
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
    Private TemplateItemTitles As cTemplates.TemplateItemType
    ''' <summary>
    ''' Public so a caller can supply the SDK ApiContext, which SDK call objects take for their
    ''' credentials and site settings.
    ''' </summary>
    Public Context As ApiContext
    Private startingup As Boolean
    Private GalleryURL As String
    Private GalleryIndex As Integer
    ''' <summary>
    ''' This array and the one below are declared without a size, so each is Nothing until assigned.
    ''' Code reading its Length must first test for Nothing.
    ''' </summary>
    Private mPaymentMethod() As BuyerPaymentMethodCodeType
    Private mShippingServiceOption() As ShippingServiceOptionsType
    ''' <summary>
    ''' One ControlResizer and three separate cPanelResizer fields are held, each Nothing until
    ''' assigned.
    ''' </summary>
    Private frmResizer As ControlResizer
    Private temp1Resizer As cPanelResizer
    Private temp2Resizer As cPanelResizer
    Private temp3Resizer As cPanelResizer
    ''' <summary>
    ''' Starts at 0 like every Integer field here, so 0 cannot be told apart from a value that was
    ''' never set.
    ''' </summary>
    Private EditingItem As Integer
    ''' <summary>
    ''' A Boolean that starts as False; startingup above follows the same rule.
    ''' </summary>
    Private UpdatingCategory As Boolean
    Private TemplateImageRotated As Integer
    ''' <summary>
    ''' Together with the three fields below, an x, y, width and height kept as separate Integers,
    ''' all 0 until assigned.
    ''' </summary>
    Private pnlTemplatex As Integer
    Private pnlTemplatey As Integer
    Private pnlTemplateWidth As Integer
    Private pnlTemplateHeight As Integer
    ''' <summary>
    ''' A lone height, kept apart from the two groups of four around it.
    ''' </summary>
    Private pnlCategoryHeight As Integer
    ''' <summary>
    ''' A second group of four Integers in the same x, y, width, height order as the group above,
    ''' also all 0 until assigned.
    ''' </summary>
    Private PanelListingX As Integer
    Private PanelListingY As Integer
    Private PanelListingWidth As Integer
    Private PanelListingHeight As Integer
#End Region


End Class
