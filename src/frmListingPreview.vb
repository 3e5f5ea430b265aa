' Shows a read-only preview of an eBay listing in a skinned form. The caller supplies the listing
' as an ItemType, along with its fees and a gallery picture, through the properties before the
' form loads. On Load the form closes at once if no item was set. Otherwise the Fill routines run
' in a fixed order, each copying one part of the item into labels, the two XPTable grids, the
' ship-to list or the embedded browser. Money is shown as a currency prefix taken from mSiteInfo
' followed by the amount.
Option Explicit On 

Imports XPTable.Models
Imports XPTable.Renderers
Imports eBay.Service.Core.Soap
Public Class frmListingPreview


#Region "Declares"
    ''' <summary>
    ''' The listing being previewed, read by every Fill routine; it must be set before Load or the
    ''' form closes itself.
    ''' </summary>
    Private m_itemd As ItemType
    ''' <summary>
    ''' Fees to list; may stay Nothing, in which case the fee grid and total fee box are left
    ''' untouched.
    ''' </summary>
    Private m_fees As FeeTypeCollection
    Private m_image As System.Drawing.Image

#End Region


#Region "Properties"

    ''' <summary>
    ''' Unlike the other properties, the setter pushes the image straight into picGallery, so it
    ''' takes effect whether it is set before or after the form is shown.
    ''' </summary>
    Public Property p_GalleryItem() As Drawing.Image
        Get
            Return m_image
        End Get
        Set(ByVal value As Drawing.Image)
            m_image = value
            picGallery.Image = m_image
        End Set
    End Property


    ''' <summary>
    ''' The setter only stores the item; nothing redraws, because the item is read only during Load.
    ''' </summary>
    Public Property p_Itemd() As ItemType
        Get
            Return m_itemd
        End Get
        Set(ByVal value As ItemType)
            m_itemd = value
        End Set
    End Property


    ''' <summary>
    ''' The setter only stores the fees; they are read once in FillFees during Load.
    ''' </summary>
    Public Property p_Fee() As FeeTypeCollection
        Get
            Return m_fees
        End Get
        Set(ByVal value As FeeTypeCollection)
            m_fees = value
        End Set
    End Property

#End Region


#Region "Form Load Item"

    Private Sub FillItemMain()
        lTitle.Text = [Global].GetMe(m_itemd.Title)
        lSubtitle.Text = [Global].GetMe(m_itemd.SubTitle)
    End Sub

    ''' <summary>
    ''' Adds the columns to both grids on every call, so it must run only once; FillFees is its sole
    ''' caller, which means FillShipping depends on FillFees having run first. The fee grid uses a
    ''' row height of 10 and the shipping grid 7. Both grids share a single GradientHeaderRenderer
    ''' instance.
    ''' </summary>
    Private Sub InitializeTable()
        'set up table first
        XPTable.BeginUpdate()
        XPTable.ColumnModel.Columns.Add(New TextColumn("Fee Type", 100, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Amount", 50, True))
        XPTable.Font = New Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular)
        Me.TableModel1.Table.BackColor = Color.Azure
        Me.TableModel1.Table.AlternatingRowColor = Color.LightCyan
        Me.TableModel1.Table.ForeColor = Color.Black
        Me.TableModel1.RowHeight = 10
        XPTable.EndUpdate()


        ShipTable.BeginUpdate()
        ShipTable.ColumnModel.Columns.Add(New TextColumn("Shipping Type", 200, True))
        ShipTable.ColumnModel.Columns.Add(New TextColumn("Amount", 100, True))
        ShipTable.Font = New Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular)
        Me.TableModel2.Table.BackColor = Color.Azure
        Me.TableModel2.Table.AlternatingRowColor = Color.LightCyan
        Me.TableModel2.Table.ForeColor = Color.Black
        Me.TableModel2.RowHeight = 7
        ShipTable.EndUpdate()

        ''setup the renderers
        Dim gradientHeaderRenderer As New GradientHeaderRenderer
        XPTable.HeaderRenderer = gradientHeaderRenderer
        ShipTable.HeaderRenderer = gradientHeaderRenderer
    End Sub

    ''' <summary>
    ''' Sets up both grids, then walks the fees, skipping any whose value is zero or below. The fee
    ''' named exactly "ListingFee" goes into txtTotalFee and every other fee becomes a grid row.
    ''' Amounts are formatted with "0.00", so a value of 3 shows as the currency code followed by
    ''' 3.00.
    ''' </summary>
    Private Sub FillFees()

        InitializeTable()
        If Not m_fees Is Nothing Then
            XPTable.BeginUpdate()
            For Each fee As FeeType In m_fees
                If fee.Fee.Value > 0 Then
                    If fee.Name = "ListingFee" Then
                        '"Listing Fee - currency format it
                        Me.txtTotalFee.Text = mSiteInfo.CurrencyCodeString & Format([Global].Round(fee.Fee.Value, 2), "0.00")
                    Else
                        ''create an interface to display other fees
                        Dim data(2) As String
                        data(0) = fee.Name
                        data(1) = mSiteInfo.CurrencyCodeString & Format([Global].Round(fee.Fee.Value, 2), "0.00")
                        Dim row As New Row(data)
                        TableModel1.Rows.Add(row)
                    End If
                End If
            Next
            XPTable.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Listing types not named in the Select leave the group caption as the designer set it.
    ''' </summary>
    Private Sub FillItemDetails()
        Select Case m_itemd.ListingType
            Case ListingTypeCodeType.Chinese
                ''auction
                Me.grpListingDetails.Text = "Auction Type Listing"
            Case ListingTypeCodeType.Dutch
                ''dutch
                Me.grpListingDetails.Text = "Dutch Auction"

            ' For fixed-price items the start price doubles as the buy-now price, and the starting
            ' bid is later shown as "-.--".
            Case ListingTypeCodeType.FixedPriceItem
                ''fixed price
                Me.grpListingDetails.Text = "Fixed Price Listing"
                Me.lBuyNowPrice.Text = mSiteInfo.CurrencyString([Global].GetMeInt(m_itemd.StartPrice.currencyID)) & [Global].GetMe(m_itemd.StartPrice.Value)
            Case ListingTypeCodeType.StoresFixedPrice
                ''stores
                Me.grpListingDetails.Text = "Stores Fixed Price Item"
            Case ListingTypeCodeType.Express
                Me.grpListingDetails.Text = "Express Auction"
        End Select

        Me.lblQuantity.Text = m_itemd.Quantity.ToString

        If m_itemd.ListingType = ListingTypeCodeType.FixedPriceItem Then
            Me.lStartingBid.Text = "-.--"
        Else
            Me.lStartingBid.Text = mSiteInfo.CurrencyString([Global].GetMeInt(m_itemd.StartPrice.currencyID)) & [Global].GetMe(m_itemd.StartPrice.Value)
        End If

        ' The reserve label is only written when a reserve exists; otherwise it keeps its designer
        ' text.
        If Not m_itemd.ReservePrice Is Nothing Then
            Me.lReservePrice.Text = mSiteInfo.CurrencyString([Global].GetMeInt(m_itemd.ReservePrice.currencyID)) & [Global].GetMe(m_itemd.ReservePrice.Value)
        End If

        Me.lDuration.Text = [Global].GetMe(m_itemd.ListingDuration)

        ' Runs after the Select, so an explicit BuyItNowPrice replaces the start price written
        ' there for fixed-price listings.
        If Not m_itemd.BuyItNowPrice Is Nothing Then
            Me.lBuyNowPrice.Text = mSiteInfo.CurrencyString([Global].GetMeInt(m_itemd.BuyItNowPrice.currencyID)) & [Global].GetMe(m_itemd.BuyItNowPrice.Value)
        End If

        Me.lLocation.Text = m_itemd.Location

    End Sub

    ''' <summary>
    ''' The description is handed to the browser as a complete HTML document and rendered as is.
    ''' </summary>
    Private Sub FillDescription()
        Me.WebBrowser1.DocumentText = m_itemd.Description

    End Sub

    ''' <summary>
    ''' The category IDs are strings converted with CLng, so a non-numeric ID raises an error during
    ''' Load. The secondary category is filled only when one is present.
    ''' </summary>
    Private Sub FillCategories()
        Dim cCat As New cCategories
        Me.lPrimaryCatId.Text = [Global].GetMe(m_itemd.PrimaryCategory.CategoryID)
        Me.lPrimaryCategory.Text = cCat.GetCategoryString(CLng(m_itemd.PrimaryCategory.CategoryID))

        If Not m_itemd.SecondaryCategory Is Nothing Then
            Me.lSecondaryCatId.Text = [Global].GetMe(m_itemd.SecondaryCategory.CategoryID)
            Me.lSecondaryCategory.Text = cCat.GetCategoryString(CLng(m_itemd.SecondaryCategory.CategoryID))
        End If


    End Sub

    ''' <summary>
    ''' One data array is refilled for each shipping option before a Row is built from it. Domestic
    ''' options are tagged "(D) " and international ones "(I) ". An option with no cost shows
    ''' "Calculated".
    ''' </summary>
    Private Sub FillShipping()

        Dim data(2) As String
        ShipTable.BeginUpdate()

        ' Without ShippingDetails the grid simply stays empty, and the Begin/EndUpdate pair still
        ' balances.
        If Not m_itemd.ShippingDetails Is Nothing Then

            If Not m_itemd.ShippingDetails.ShippingServiceOptions Is Nothing Then
                For Each ship As ShippingServiceOptionsType In m_itemd.ShippingDetails.ShippingServiceOptions
                    data(0) = "(D) " & ship.ShippingService
                    If Not ship.ShippingServiceCost Is Nothing Then
                        data(1) = mSiteInfo.CurrencyString([Global].GetMeInt(ship.ShippingServiceCost.currencyID)) & [Global].GetMe(ship.ShippingServiceCost.Value)
                    Else
                        data(1) = "Calculated"
                    End If

                    Dim row2 As New Row(data)
                    TableModel2.Rows.Add(row2)
                Next
            End If
            If Not m_itemd.ShippingDetails.InternationalShippingServiceOption Is Nothing Then
                For Each ship As InternationalShippingServiceOptionsType In m_itemd.ShippingDetails.InternationalShippingServiceOption
                    data(0) = "(I) " & ship.ShippingService
                    If Not ship.ShippingServiceCost Is Nothing Then
                        data(1) = mSiteInfo.CurrencyString([Global].GetMeInt(ship.ShippingServiceCost.currencyID)) & [Global].GetMe(ship.ShippingServiceCost.Value)
                    Else
                        data(1) = "Calculated"
                    End If

                    Dim row2 As New Row(data)
                    TableModel2.Rows.Add(row2)
                Next
            End If
        End If

        ShipTable.EndUpdate()
    End Sub

    ''' <summary>
    ''' The list is cleared first, so the ship-to locations from the current item are the only
    ''' entries shown.
    ''' </summary>
    Private Sub FillShipToLocations()
        Me.lstShipToLocations.Items.Clear()
        Dim rs As New ADODB.Recordset
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rs.ActiveConnection = [Global].cnn

        ' When there are no locations the list is left empty and the method ends early.
        If m_itemd.ShipToLocations Is Nothing OrElse m_itemd.ShipToLocations.Count = 0 Then
            Exit Sub
        End If

        For Each i As String In m_itemd.ShipToLocations
            Me.lstShipToLocations.Items.Add(i)
        Next
    End Sub

    ''' <summary>
    ''' Closing and exiting when no item is set stops the Fill routines from dereferencing a null
    ''' m_itemd. FillFees must come before FillShipping because it builds the grid columns that
    ''' FillShipping's rows rely on.
    ''' </summary>
    Private Sub frmListingPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_itemd Is Nothing Then
            Me.Close()
            Exit Sub
        End If
        cSkinForm.SkinForm(Me)
        FillItemMain()
        FillFees()
        FillItemDetails()
        FillDescription()
        FillCategories()
        FillShipping()
        FillShipToLocations()
    End Sub

    Private Sub WebBrowser1_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
        Dim url As String = e.Url.AbsoluteUri
    End Sub

    Private Sub SplitContainer1_Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SplitContainer1.Panel1.Paint

    End Sub
#End Region
End Class
