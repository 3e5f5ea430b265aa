' Four independent classes share the connection cnn and CurrentUserID. cInventory maps one
' Inventory row, keyed by product id, onto public fields through ADODB and writes those fields
' back through cDatabase; a zero id means the row is new. cItem gathers listing settings in
' fields, and CreateItem copies them into a new SDK ItemType. Because CreateItem copies whatever
' the fields hold when it runs, the setters and Add methods come first. cItemInfo gets an item
' summary from ListedItems, or from a GetItemDetails request when no row matches, and cLabels
' loads and saves label-sheet layouts as XML files in LabelsInvoicesDir.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk

Public Class cInventory
    Public InventoryId As Integer = 0 'intInventoryId
    Public ProductId As Integer = 0 'intProductId
    Public SavedItemId As Integer = 0 'intSavedItemId
    Public AutomationId As Integer = 0 'intAutomationId
    Public ProductName As String = "" 'nvProductName
    Public CustomLabel As String = ""
    Public FolderName As String = ""
    Public AvailableToList As Integer = 0
    Public Scheduled As Integer = 0
    Public Active As Integer = 0
    Public Sold As Integer = 0
    Public Unsold As Integer = 0
    Public SuccessRatio As Integer = 0 'intSucessRatio
    Public AverageSellingPrice As Decimal = 0.0 'decAverageSellingPrice
    ''' <summary>
    ''' Left unassigned, this holds the Date default (Nothing). LoadDetails stores that default for
    ''' a null column, and Update takes it to mean no date.
    ''' </summary>
    Public LastSubmitted As Date ' dtLastSubmitted
    Public AverageUnitCost As Decimal = 0.0 ' decAverageunitcost
    Public AverageUnitProfit As Decimal = 0.0 ' decAverageunitprofit
    Public RestockAlert As Boolean = False ' brestockalert
    Public VendorId As Integer = 0 ' intvendorid
    Public AlertLevel As Integer = 0 ' intalertlevel
    ''' <summary>
    ''' Takes the current user when the object is built, and LoadDetails replaces it with the stored
    ''' owner when a row is found.
    ''' </summary>
    Public UserId As Integer = CurrentUserID
    Public Inactive As Boolean = False 'bInactive
    Public Memo As String = ""

    ''' <summary>
    ''' Loads the row at once, so the fields are filled as soon as the constructor returns. With an
    ''' id of 0 the defaults stay, and a later Update inserts a new row.
    ''' </summary>
    Public Sub New(ByVal intProductId As Integer)
        ProductId = intProductId
        LoadDetails()
    End Sub
    Private Sub LoadDetails()
        ' Zero stands for a record not yet saved, so there is nothing to query.
        If ProductId = 0 Then Return
        Dim rs As New ADODB.Recordset
        Dim sql As String
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        sql = "Select * from Inventory where intProductId=" & ProductId.ToString
        rs.Open(sql)
        ' When no row matches, every field keeps its default but ProductId stays non-zero, so
        ' Update takes the update branch rather than inserting.
        If Not rs.EOF Then
            SavedItemId = rs.Fields("intSavedItemId").Value
            AutomationId = rs.Fields("intAutomationId").Value
            ProductName = DisplayString(rs.Fields("nvProductName").Value)
            CustomLabel = DisplayString(rs.Fields("nvCustomLabel").Value)
            FolderName = DisplayString(rs.Fields("nvFolderName").Value)
            AvailableToList = rs.Fields("intAvailableToList").Value
            Scheduled = rs.Fields("intScheduled").Value
            Active = rs.Fields("intActive").Value
            Sold = rs.Fields("intSold").Value
            Unsold = rs.Fields("intUnsold").Value
            SuccessRatio = rs.Fields("intSuccessRatio").Value
            AverageSellingPrice = rs.Fields("decAverageSellingPrice").Value
            ' DBNull cannot be assigned to a Date, so a null column becomes the Date default
            ' instead.
            If rs.Fields("dtLastSubmitted").Value IsNot DBNull.Value Then
                LastSubmitted = rs.Fields("dtLastSubmitted").Value
            Else
                LastSubmitted = CDate(Nothing)
            End If
            AverageUnitCost = rs.Fields("decAverageUnitCost").Value
            AverageUnitProfit = rs.Fields("decAverageUnitProfit").Value
            RestockAlert = rs.Fields("bRestockAlert").Value
            VendorId = rs.Fields("intVendorId").Value
            AlertLevel = rs.Fields("intAlertLevel").Value
            UserId = rs.Fields("UserId").Value
            Inactive = rs.Fields("bInactive").Value
            Memo = rs.Fields("txtMemo").Value
        End If
        rs.Close()
    End Sub
    ''' <summary>
    ''' Queues every column through UpdateInit and UpdateAdd, then inserts when ProductId is 0 and
    ''' otherwise updates the row with that id. It returns True only when exactly one record is
    ''' reported affected. For example, a new object inserts, takes its id from GetLastEntry, and a
    ''' second Update call then updates that same row.
    ''' </summary>
    Public Function Update() As Boolean
        Dim db As New cDatabase
        Dim rs As cDatabase.ResultType
        Dim count As Integer = 0
        db.UpdateInit()
        db.UpdateAdd("intSavedItemId", SavedItemId)
        db.UpdateAdd("intAutomationId", AutomationId)
        db.UpdateAdd("nvProductName", ProductName)
        db.UpdateAdd("nvCustomLabel", CustomLabel)
        db.UpdateAdd("nvFolderName", FolderName)
        db.UpdateAdd("intAvailableToList", AvailableToList)
        db.UpdateAdd("intScheduled", Scheduled)
        db.UpdateAdd("intActive", Active)
        db.UpdateAdd("intSold", Sold)
        db.UpdateAdd("intUnsold", Unsold)
        db.UpdateAdd("intSuccessRatio", SuccessRatio)
        db.UpdateAdd("decAverageSellingPrice", AverageSellingPrice)
        ' A default date is left out of the column list, so an update keeps whatever date is
        ' already stored.
        If LastSubmitted <> CDate(Nothing) Then
            db.Updateadd("dtLastSubmitted", LastSubmitted)
        End If
        db.UpdateAdd("decAverageUnitCost", AverageUnitCost)
        db.UpdateAdd("decAverageUnitProfit", AverageUnitProfit)
        db.UpdateAdd("bRestockAlert", RestockAlert)
        db.UpdateAdd("intVendorId", VendorId)
        db.UpdateAdd("intAlertLevel", AlertLevel)
        db.UpdateAdd("UserId", UserId)
        db.UpdateAdd("bInactive", Inactive)
        db.UpdateAdd("txtMemo", Memo)
        If ProductId = 0 Then
            rs = db.CreateWrite("Inventory", "")
            count = rs.RecordsAffected
            ' Reading the new id back lets later Update calls on this object change the inserted
            ' row instead of adding another.
            ProductId = cDatabase.GetLastEntry("Inventory", "intProductId")
        Else
            rs = db.UpdateWrite("Inventory", "intProductId=" & ProductId.ToString)
            count = rs.RecordsAffected
        End If
        Return (count = 1)

    End Function
    ''' <summary>
    ''' Returns an open static recordset that the caller must close. It holds only rows owned by
    ''' CurrentUserID whose bInactive is false.
    ''' </summary>
    Public Shared Function GetProducts() As ADODB.Recordset
        Dim rs As New ADODB.Recordset
        Dim sql As String
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        sql = "Select * from Inventory where UserID=" & CurrentUserID.ToString & " And (bInactive=false)"
        rs.Open(sql)
        Return rs
    End Function
End Class
Public Class cItem


    '*****************************************************
    '*
    '* Defines properties for managing an item (listing
    '* something for sale on eBay)
    '*
    '*****************************************************

    Public Context As ApiContext
    ''' <summary>
    ''' Built by CreateItem and read back by LoadDetails.
    ''' </summary>
    Public m_Item As ItemType
    Public m_ItemId As String = ""
    Public m_Title As String = ""
    Public m_SubTitle As String = ""
    Public m_Description As String = ""
    Public m_Quantity As Integer = 0
    Public m_Location As String = ""
    Public m_ListingDuration As String = "" '1,3,5,7,10,Gtc
    Public m_PrimaryCategory As String = ""
    Public m_SecondaryCategory As String = ""
    ''' <summary>
    ''' For these enum fields Nothing is the zero member, and CreateItem treats the zero member as
    ''' unset where it checks for it.
    ''' </summary>
    Public m_Country As CountryCodeType = Nothing
    Public m_Currency As CurrencyCodeType = Nothing
    Public m_PaymentMethods As BuyerPaymentMethodCodeTypeCollection = Nothing
    Public m_StoreCat1 As Long = 0
    Public m_StoreCat2 As Long = 0
    Public m_CharityDonate As Boolean
    Public m_CharityId As Long = 0
    Public m_DonationPercentage As Single = 0
    Public m_RegionId As String = "" 'business seller only
    Public m_StartPrice As Double = 0
    Public m_BuyItNowPrice As Double = 0
    Public m_ReservePrice As Double = 0
    Public m_BestOfferEnabled As Boolean = False
    Public m_ListingCurrency As CurrencyCodeType = Nothing
    Public m_ListingEnhancements As ListingEnhancementsCodeTypeCollection = Nothing
    Public m_PictureDetails As PictureDetailsType = Nothing
    Public m_ListingType As ListingTypeCodeType = Nothing
    Public m_ShippingDetails As ShippingDetailsType
    Public m_ShipToLocations As StringCollection

    Private m_ShippingService As ShippingServiceOptionsTypeCollection

    Public Sub New()

    End Sub
    ''' <summary>
    ''' Only stores the id; no details are loaded.
    ''' </summary>
    Public Sub New(ByVal ItemId As String)
        m_ItemId = ItemId
    End Sub
    Public Sub New(ByVal SavedItemId As Integer)

    End Sub
    ''' <summary>
    ''' Copies six values back from m_Item. m_Item must already be set, or the With block throws a
    ''' NullReferenceException.
    ''' </summary>
    Private Sub LoadDetails()
        With m_Item
            m_Title = .Title
            m_SubTitle = .SubTitle
            m_Country = .Country
            m_Currency = .Currency
            m_PaymentMethods = .PaymentMethods
            m_RegionId = .RegionID
        End With
    End Sub
    Public Sub CreateItem()
        m_Item = New ItemType
        With m_Item
            .Currency = m_Currency
            ' The flag is set only for a country other than the zero member, so a country left at
            ' its default is marked as not specified.
            .CountrySpecified = (m_Country <> Nothing)
            .Country = m_Country
            .PaymentMethods = m_PaymentMethods
            .RegionID = m_RegionId
            .Title = m_Title
            .SubTitle = m_SubTitle

            ' A store category is sent only when positive. The second category is ignored unless
            ' the first is set, because it needs the Storefront object that only the first
            ' creates.
            If m_StoreCat1 > 0 Then
                .Storefront = New StorefrontType()
                .Storefront.StoreCategoryID = m_StoreCat1
                If m_StoreCat2 > 0 Then
                    .Storefront.StoreCategory2ID = m_StoreCat2
                End If
            End If
            ' Charity details go out only when m_CharityDonate is set. Otherwise m_CharityId and
            ' m_DonationPercentage are ignored.
            If m_CharityDonate Then
                .Charity = New CharityType()
                .Charity.CharityListing = True
                .Charity.CharityID = m_CharityId
                .Charity.DonationPercent = m_DonationPercentage
            End If

            .Description = m_Description

            .Quantity = m_Quantity
            .Location = m_Location
            .ListingDuration = m_ListingDuration

            ' An empty category id leaves the category object unset rather than sending an empty
            ' id.
            If m_PrimaryCategory <> "" Then
                .PrimaryCategory = New CategoryType()
                .PrimaryCategory.CategoryID = m_PrimaryCategory
            End If

            If m_SecondaryCategory <> "" Then
                .SecondaryCategory = New CategoryType()
                .SecondaryCategory.CategoryID = m_SecondaryCategory
            End If

            ' Each of the three prices is included only when above 0, and all three share
            ' m_ListingCurrency. For example, a start price of 9.99 with a reserve of 0 sends only
            ' StartPrice.
            If m_StartPrice > 0 Then
                .StartPrice = New AmountType()
                .StartPrice.currencyID = m_ListingCurrency
                .StartPrice.Value = m_StartPrice
            End If

            If m_ReservePrice > 0 Then
                .ReservePrice = New AmountType()
                .ReservePrice.currencyID = m_ListingCurrency
                .ReservePrice.Value = m_ReservePrice
            End If

            If m_BuyItNowPrice > 0 Then
                .BuyItNowPrice = New AmountType()
                .BuyItNowPrice.currencyID = m_ListingCurrency
                .BuyItNowPrice.Value = m_BuyItNowPrice
            End If

            .PictureDetails = m_PictureDetails
            .ListingType = m_ListingType

            If m_BestOfferEnabled Then
                .BestOfferDetails = New BestOfferDetailsType()
                .BestOfferDetails.BestOfferEnabled = m_BestOfferEnabled
            End If

            .ListingEnhancement = m_ListingEnhancements


            ' These are reference assignments, not copies. Later additions to a collection or
            ' object that already existed at this point also appear in m_Item.
            .ShippingDetails = m_ShippingDetails
            .ShipToLocations = m_ShipToLocations


        End With
    End Sub
    ''' <summary>
    ''' Creates the collection on first use, so callers need not set m_PaymentMethods beforehand.
    ''' </summary>
    Public Sub AddPaymentMethod(ByVal PaymentMethod As BuyerPaymentMethodCodeType)
        If m_PaymentMethods Is Nothing Then
            m_PaymentMethods = New BuyerPaymentMethodCodeTypeCollection()
        End If
        m_PaymentMethods.Add(PaymentMethod)
    End Sub

    Public Sub AddEnhancement(ByVal Enhancement As ListingEnhancementsCodeType)
        If m_ListingEnhancements Is Nothing Then
            m_ListingEnhancements = New ListingEnhancementsCodeTypeCollection()
        End If
        m_ListingEnhancements.Add(Enhancement)
    End Sub

    ''' <summary>
    ''' Holds one gallery type; a second call replaces the first.
    ''' </summary>
    Public Sub AddGalleryType(ByVal GalleryOption As GalleryTypeCodeType)
        If m_PictureDetails Is Nothing Then
            m_PictureDetails = New PictureDetailsType()
        End If
        m_PictureDetails.GalleryType = GalleryOption
    End Sub
    ''' <summary>
    ''' Only makes sure m_ShippingDetails exists, leaving an existing one unchanged.
    ''' </summary>
    Public Sub AddShippingType(ByVal ShippingDetails As ShippingDetailsType)
        If m_ShippingDetails Is Nothing Then
            m_ShippingDetails = New ShippingDetailsType()

        End If

    End Sub
    ''' <summary>
    ''' Reuses an existing fee object and overwrites its value. The currency comes from
    ''' m_ListingCurrency when that is set; otherwise the Currency argument is used. For example,
    ''' with m_ListingCurrency still at its zero member, the passed Currency is applied.
    ''' </summary>
    Public Sub AddInsuranceOptions(ByVal InsuranceOption As InsuranceOptionCodeType, ByVal InsuranceFee As Double, ByVal Currency As CurrencyCodeType)
        If m_ShippingDetails Is Nothing Then
            m_ShippingDetails = New ShippingDetailsType()

        End If
        m_ShippingDetails.InsuranceOption = InsuranceOption
        If m_ShippingDetails.InsuranceFee Is Nothing Then
            m_ShippingDetails.InsuranceFee = New AmountType()
        End If
        m_ShippingDetails.InsuranceFee.Value = InsuranceFee
        If m_ListingCurrency = Nothing Then
            m_ShippingDetails.InsuranceFee.currencyID = Currency
        Else
            m_ShippingDetails.InsuranceFee.currencyID = m_ListingCurrency
        End If
    End Sub

    ''' <summary>
    ''' Creates the collection on first use, then appends the location.
    ''' </summary>
    Public Sub AddShipToLocation(ByVal ShipToLocation As String)
        If m_ShipToLocations Is Nothing Then
            m_ShipToLocations = New StringCollection()
        End If
        m_ShipToLocations.Add(ShipToLocation)
    End Sub

End Class
Public Class cItemInfo
    ''' <summary>
    ''' Shared by every call, so it must be set before GetItemInfo reaches the branch that sends a
    ''' request.
    ''' </summary>
    Public Shared Context As ApiContext
    ''' <summary>
    ''' Inside this class the name ItemType means this structure, not the SDK type that cItem uses.
    ''' GetItemInfo never fills iCurrentPrice, iShipping or iEndTime, so they keep their defaults.
    ''' </summary>
    Public Structure ItemType
        Dim ItemId As String
        Dim iTitle As String
        Dim iSubTitle As String
        Dim iStartPrice As Decimal
        Dim iCurrentPrice As Decimal
        Dim iDuration As String
        Dim iShipping As Decimal
        Dim iStartTime As Date
        Dim iEndTime As Date
    End Structure

    ''' <summary>
    ''' Prefers the stored ListedItems row and sends a GetItemDetails request only when none exists.
    ''' The two branches fill different members: ItemId is set only on the request branch, and
    ''' DisplayString is applied to the title only on the stored branch.
    ''' </summary>
    Public Shared Function GetItemInfo(ByVal ItemId As String) As ItemType
        Dim iteminfo As New ItemType()
        Dim rs As New ADODB.Recordset
        Dim request As GetItemDetails
        Dim item As GetItemDetails.GetItemType
        Dim sql As String
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        ' Doubling single quotes keeps the id inside the SQL string literal; for example a'b
        ' becomes 'a''b'.
        sql = "Select * from ListedItems where ListingItemId='" & Replace(ItemId, "'", "''") & "'"
        rs.Open(sql)
        If rs.EOF Then
            request = New GetItemDetails
            request.Context = Context
            request.itemid = ItemId
            item = request.GetItemDetailsWriteDB(ItemId)
            iteminfo.iTitle = item.Title
            iteminfo.ItemId = ItemId
            iteminfo.iSubTitle = item.Subtitle
            iteminfo.iStartPrice = item.StartPrice
            iteminfo.iStartTime = item.StartTime
            iteminfo.iDuration = item.Duration
        Else
            iteminfo.iDuration = rs.Fields("Duration").Value
            iteminfo.iStartPrice = rs.Fields("StartingPrice").Value
            iteminfo.iStartTime = rs.Fields("ListingTime").Value
            iteminfo.iSubTitle = rs.Fields("SubTitle").Value
            iteminfo.iTitle = DisplayString(rs.Fields("ItemTitle").Value)
        End If
        rs.Close()
        Return iteminfo

    End Function

End Class
Public Class cLabels
    ''' <summary>
    ''' Layout values are kept as whole numbers. When no file has been read, the font size stays 8
    ''' and the page size stays A4.
    ''' </summary>
    Public p_labelwidth As Integer = 0
    Public p_labelheight As Integer = 0
    Public p_leftmargin As Integer = 0
    Public p_topmargin As Integer = 0
    Public p_numlabels As Integer = 0
    Public p_labelxgap As Integer = 0
    Public p_labelygap As Integer = 0
    Public p_numlabelsx As Integer = 0
    Public p_numlabelsy As Integer = 0
    Public p_labelname As String = ""
    Public p_fontsize As Integer = 8
    Public p_pagewidth As Integer = 0
    Public p_pageheight As Integer = 0
    Public p_pagesize As String = "A4"
    Public p_printdetails As Boolean = False
    ''' <summary>
    ''' Replaced by a new cXML on every read or write, so no reader or writer is carried over
    ''' between calls.
    ''' </summary>
    Private c_xml As cXML
    ''' <summary>
    ''' Only a Nothing result falls back to the default printer. An empty name stored in SiteInfo is
    ''' returned as it is.
    ''' </summary>
    Public Function GetLabelPrinter() As String
        Dim db As New cDatabase
        Dim labelprinter As String
        'get the current label printer, if none then use default
        labelprinter = cDatabase.GetScalar("Select LabelPrinterName from SiteInfo")
        If labelprinter Is Nothing Then
            Dim printer As New cPrinters
            labelprinter = printer.GetDefaultPrinter
            printer = Nothing
        End If
        Return labelprinter
    End Function
    Public Shared Function GetLabelsList() As Collection
        Dim Filename As String
        Dim col As New Collection
        ' Dir() called with no arguments continues the same search and returns "" when no files
        ' are left. Replace removes ".xml" anywhere in a name, so "Shop.xml" gives "Shop". Where
        ' "\" is no folder separator Dir gives the folder's name as part of the file's, so only the
        ' text after the last "\" is kept.
        Filename = Dir(LabelsInvoicesDir & "\*.xml", vbNormal)
        Do While Filename <> ""
            col.Add(Replace(Mid(Filename, InStrRev(Filename, "\") + 1), ".xml", ""))
            Filename = Dir()
        Loop
        Return col
    End Function
    ''' <summary>
    ''' The name becomes the file name, so values from GetLabelsList round-trip to the same file.
    ''' </summary>
    Public Sub ReadLabelInfo(ByVal labelname As String)
        Dim Filename As String
        Filename = LabelsInvoicesDir & "\" & labelname & ".xml"
        ReadXML(Filename)
    End Sub
    ''' <summary>
    ''' Each element's text is converted implicitly to the field's type. Text that does not convert,
    ''' such as a non-numeric width, raises an InvalidCastException, and fields read before the
    ''' failure keep their new values.
    ''' </summary>
    Private Sub ReadXML(ByVal filename As String)
        c_xml = New cXML
        c_xml.OpenRead(filename)
        p_pagewidth = c_xml.ReadElementString("PageWidth")
        p_pageheight = c_xml.ReadElementString("PageHeight")
        p_labelwidth = c_xml.ReadElementString("LabelWidth")
        p_labelheight = c_xml.ReadElementString("LabelHeight")
        p_leftmargin = c_xml.ReadElementString("LeftMargin")
        p_topmargin = c_xml.ReadElementString("TopMargin")
        p_numlabels = c_xml.ReadElementString("NumLabels")
        p_labelxgap = c_xml.ReadElementString("LabelXGap")
        p_labelygap = c_xml.ReadElementString("LabelYGap")
        p_numlabelsx = c_xml.ReadElementString("NumLabelsX")
        p_numlabelsy = c_xml.ReadElementString("NumLabelsY")
        p_labelname = c_xml.ReadElementString("LabelName")
        p_fontsize = c_xml.ReadElementString("FontSize")
        p_pagesize = c_xml.ReadElementString("PageSize")
        p_printdetails = c_xml.ReadElementString("PrintDetails")
    End Sub
    Public Sub WriteLabelInfo(ByVal labelname As String)
        Dim Filename As String
        Filename = LabelsInvoicesDir & "\" & labelname & ".xml"
        WriteXML(Filename)
    End Sub
    ''' <summary>
    ''' The label name is passed to OpenWrite, while the other settings are written as elements in
    ''' the same order ReadXML reads them. The writer is closed after the last element.
    ''' </summary>
    Private Sub WriteXML(ByVal filename As String)
        c_xml = New cXML
        c_xml.OpenWrite(filename, p_labelname)
        c_xml.WriteElementString("PageWidth", p_pagewidth)
        c_xml.WriteElementString("PageHeight", p_pageheight)
        c_xml.WriteElementString("LabelWidth", p_labelwidth)
        c_xml.WriteElementString("LabelHeight", p_labelheight)
        c_xml.WriteElementString("LeftMargin", p_leftmargin)
        c_xml.WriteElementString("TopMargin", p_topmargin)
        c_xml.WriteElementString("NumLabels", p_numlabels)
        c_xml.WriteElementString("LabelXGap", p_labelxgap)
        c_xml.WriteElementString("LabelYGap", p_labelygap)
        c_xml.WriteElementString("NumLabelsX", p_numlabelsx)
        c_xml.WriteElementString("NumLabelsY", p_numlabelsy)
        c_xml.WriteElementString("FontSize", p_fontsize)
        c_xml.WriteElementString("PageSize", p_pagesize)
        c_xml.WriteElementString("PrintDetails", p_printdetails)
        c_xml.Close()
    End Sub
End Class
