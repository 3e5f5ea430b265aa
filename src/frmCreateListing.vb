' Builds and fills a form for composing a listing. It sets up two grids, one for pictures and one
' for categories. It loads the chosen user preference from an ADO database into the payment,
' ship-to, payment-instruction and returns-policy controls, fills both category combos from
' previously used categories, offers item conditions for the chosen category, and copies picture
' files under timestamped names. FrmAddItem_Load sets the order: resizers and ship-to setup,
' RedoCategories, template selection, InitializeForm, enum-filled combos, LoadPreferences (which
' runs RedoCategories again and ShowStores), the shipping control, charities, then
' ChangeAuctionType and PerformChecks. The methods share CurrentUserID, Context,
' CategoryID1/CategoryID2, UpdatingCategory, startingup and DescItems.
Imports eBay.Service.Core.Soap
Imports ADODB
Imports eBay.Service.Call
Imports System.Windows.Forms
Imports System.Windows.Forms.SendKeys
Imports System.Text.RegularExpressions

Partial Public Class frmCreateListing
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declared WithEvents so the Handles clause below can attach to it. Whenever the
    ''' picture-selection form raises PictureSelectOK, PicSel forwards the call to PicSelected.
    ''' </summary>
    Private WithEvents f_selpics As frmSelectPictures24

    Private Sub PicSel() Handles f_selpics.PictureSelectOK
        PicSelected()
    End Sub
    ''' <summary>
    ''' Defines the columns of the picture grid and the category grid, then styles both. Column 0 of
    ''' the picture grid is the "Main" checkbox, which GetCheckedGalleryItem reads as TableModel1(i,
    ''' 0), so a new column must not be inserted before it.
    ''' </summary>
    Private Sub InitializeTable()
        Try
            ' BeginUpdate and EndUpdate bracket the column additions so the table is not redrawn
            ' after each one.
            XPTable.BeginUpdate()
            Dim myColumn As New XPTable.Models.CheckBoxColumn("Main", 40, True)
            XPTable.ColumnModel.Columns.Add(myColumn)

            Dim myColumn2 As New XPTable.Models.ImageColumn("Image", 40, True)
            XPTable.ColumnModel.Columns.Add(myColumn2)

            ' Holds the image file name in a column created with False where the visible columns
            ' get True.
            Dim myColumn3 As New XPTable.Models.TextColumn("ImageFilename", 10, False)
            XPTable.ColumnModel.Columns.Add(myColumn3)

            Dim myColumn4 As New XPTable.Models.TextColumn("Title", 180, True)
            XPTable.ColumnModel.Columns.Add(myColumn4)

            Dim myColumn5 As New XPTable.Models.TextColumn("Description", 150, True)
            XPTable.ColumnModel.Columns.Add(myColumn5)

            Dim myColumn6 As New XPTable.Models.ImageColumn("Image", 20, True)
            XPTable.ColumnModel.Columns.Add(myColumn6)

            Me.XPTable.Font = New System.Drawing.Font("Arial", 7, FontStyle.Regular)
            TableModel1.Table.BackColor = Color.Azure
            TableModel1.Table.AlternatingRowColor = Color.LightCyan
            TableModel1.Table.ForeColor = Color.Black
            TableModel1.RowHeight = 40
            XPTable.EndUpdate()
            Dim HeaderRenderer1 As New XPTable.Renderers.XPHeaderRenderer
            Dim HeaderRenderer2 As New XPTable.Renderers.GradientHeaderRenderer
            Dim HeaderRenderer3 As New XPTable.Renderers.FlatHeaderRenderer
            XPTable.HeaderRenderer = HeaderRenderer2

            ' The category grid's columns are cleared before they are added, so a repeated call
            ' does not stack duplicate category columns.
            XPTableCat.ColumnModel.Columns.Clear()
            XPTableCat.BeginUpdate()
            ' The narrow CategoryId column is created with False, like ImageFilename, and carries
            ' the ID next to the readable name. The Match column shows a progress bar.
            Dim myCatColumn2 As New XPTable.Models.TextColumn("CategoryId", 10, False)
            XPTableCat.ColumnModel.Columns.Add(myCatColumn2)
            Dim myCatColumn1 As New XPTable.Models.TextColumn("Category Name", 280, True)
            XPTableCat.ColumnModel.Columns.Add(myCatColumn1)
            Dim myCatColumn3 As New XPTable.Models.ProgressBarColumn("Match", 100, True)
            XPTableCat.ColumnModel.Columns.Add(myCatColumn3)

            Me.XPTableCat.Font = New System.Drawing.Font("Arial", 7, FontStyle.Regular)
            TableModel2.Table.BackColor = Color.Azure
            TableModel2.Table.AlternatingRowColor = Color.LightCyan
            TableModel2.Table.ForeColor = Color.Black
            TableModel2.RowHeight = 20
            XPTableCat.EndUpdate()
            ' The picture grid and the category grid use the same gradient header renderer
            ' instance.
            XPTableCat.HeaderRenderer = HeaderRenderer2
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem InitializeTable : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the preference ID from the ItemData of the selected preference combo item, so an entry
    ''' must be selected. With SelectedIndex at -1 the lookup throws and the Catch shows a message.
    ''' Five queries then run one after another on a single Recordset, and each is closed before the
    ''' next Open, because an open ADO Recordset cannot be opened again.
    ''' </summary>
    Private Sub LoadPaymentInfo()
        Dim Recordset As Recordset = Nothing
        Try

            Dim lngPrefId As Long = cmbPreferenceName.Items.Item(cmbPreferenceName.SelectedIndex).itemdata

            Dim sSQL As String
            Recordset = New Recordset
            Recordset.ActiveConnection = cnn
            Recordset.CursorType = CursorTypeEnum.adOpenStatic
            ' first check for paypal
            sSQL = "Select * from Preferences,Paypal,Payments where Preferences.userid=" & CurrentUserID.ToString & " AND Preferences.paypalid=paypal.paypalid AND Payments.paymentid=preferences.paymentid AND payments.paypal = true AND preferences.preferenceid=" & lngPrefId.ToString
            ' A row here means the preference's payment record has Paypal set to true. That ticks
            ' the Paypal box and copies the email into both the textbox and PaypalInfo.
            Recordset.Open(sSQL)
            If Recordset.EOF = False Then
                chkPaypal.Checked = True
                txtPaypalemail.Text = Recordset.Fields("EmailAddress").Value
                PaypalInfo.Paypalemail = Recordset.Fields("EmailAddress").Value
                ' A DBNull user name or password is stored as an empty string, so PaypalInfo never
                ' holds DBNull.
                If Recordset.Fields("UserName").Value IsNot System.DBNull.Value Then
                    PaypalInfo.UserName = Recordset.Fields("UserName").Value
                Else
                    PaypalInfo.UserName = ""
                End If
                If Recordset.Fields("Password").Value IsNot System.DBNull.Value Then
                    PaypalInfo.Password = Recordset.Fields("Password").Value
                Else
                    PaypalInfo.Password = ""
                End If
            Else
                ' Only the checkbox is cleared here; txtPaypalemail and PaypalInfo keep whatever
                ' values they already had.
                chkPaypal.Checked = False
            End If
            Recordset.Close()

            ' NExt get payment check boxes

            sSQL = "Select * from Preferences,Payments where Preferences.userid=" & CurrentUserID.ToString & " AND Preferences.paymentid=payments.paymentid  AND preferences.preferenceid=" & lngPrefId.ToString
            Recordset.Open(sSQL)
            If Recordset.EOF = False Then
                ' Each payment-method checkbox takes its database field value directly. If no row
                ' matches, the checkboxes keep their current state.
                chkPostalorder.Checked = Recordset.Fields("Postalorder_bankersdraft").Value
                chkPersonalCheque.Checked = Recordset.Fields("PersonalCheque").Value
                chkOther.Checked = Recordset.Fields("OtherSeeDescription").Value
                chkCreditCards.Checked = Recordset.Fields("CreditCards").Value
                chkEscrow.Checked = Recordset.Fields("Escrow").Value
                chkMoneyXfer.Checked = Recordset.Fields("MoneyXferAtCheckout").Value
            End If
            Recordset.Close()

            ' Now do shiptolocations
            sSQL = "Select * from Preferences where Preferences.userid=" & CurrentUserID.ToString & "  AND preferences.preferenceid=" & lngPrefId.ToString
            Recordset.Open(sSQL)
            If Recordset.EOF = False Then
                ' The stored ShipToLocations string goes to the ship-to control, which fills its
                ' own selections from it.
                CtlShipToLocations.FillInitialValuesFromString(Recordset.Fields("ShipToLocations").Value)
            End If
            Recordset.Close()

            ' Payment Instructions
            sSQL = "Select * from Preferences,PaymentInstructions where Preferences.userid=" & CurrentUserID.ToString & " AND Preferences.paymentinstructionsid=paymentinstructions.paymentinstructionsid AND preferences.preferenceid=" & lngPrefId.ToString
            Recordset.Open(sSQL)
            If Recordset.EOF = False Then
                ' Payment instructions and, below, the returns policy are only written when a
                ' joined row exists; otherwise the textboxes keep their previous text.
                txtPayment.Text = Recordset.Fields("PaymentInstructions").Value
            End If
            Recordset.Close()

            ' Returns Policy
            sSQL = "Select * from Preferences,ReturnsPolicy where Preferences.userid=" & CurrentUserID.ToString & " AND Preferences.returnspolicyid=returnspolicy.returnspolicyid AND preferences.preferenceid=" & lngPrefId.ToString
            Recordset.Open(sSQL)
            If Recordset.EOF = False Then
                txtReturns.Text = Recordset.Fields("ReturnsPolicy").Value
            End If
            Recordset.Close()

        Catch ex As Exception
            ' The recordset is closed only while it is still open, so the error path does not
            ' throw a second time.
            If Recordset IsNot Nothing AndAlso Recordset.State = ObjectStateEnum.adStateOpen Then Recordset.Close()
            MsgBox2.MsgBox3("frmAddTemplateItem LoadPaymentInfo : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try

    End Sub

    ''' <summary>
    ''' Refills the preference combo with name and ID pairs. The selection is restored from
    ''' PreviousPreferenceId; the PrefId argument plays no part. After that it loads the home
    ''' location and the originating postcode, rebuilds the categories and sets the store controls'
    ''' visibility.
    ''' </summary>
    Private Sub LoadPreferences(Optional ByVal PrefId As Integer = -1)
        Try
            cmbPreferenceName.Items.Clear()
            ' Load Preferences

            Dim Database As cDatabase
            Dim Recordset As Recordset = New Recordset
            Recordset.ActiveConnection = cnn
            Recordset.CursorType = CursorTypeEnum.adOpenStatic
            Dim strSQL As String

            strSQL = "Select * from Preferences where userid=" & CurrentUserID.ToString
            Recordset.Open(strSQL)
            If Recordset.EOF = False Then
                Do Until Recordset.EOF
                    ' Each ComboListBox pairs the display name with the PreferenceID as ItemData;
                    ' LoadPaymentInfo later reads that ItemData.
                    cmbPreferenceName.Items.Add(New ComboListBox(Recordset.Fields("PreferenceName").Value, Recordset.Fields("PreferenceID").Value))
                    Recordset.MoveNext()
                Loop
            End If
            Recordset.Close()

            ' Example: if PreviousPreferenceId is 12 and GetIndexInCombo finds it at index 2,
            ' index 2 is selected. If it returns -1, the first entry is selected. An empty combo
            ' is left with no selection.
            If PreviousPreferenceId > -1 Then
                Dim k As Integer = GetIndexInCombo(cmbPreferenceName, PreviousPreferenceId)
                If k > -1 Then
                    cmbPreferenceName.SelectedIndex = k
                ElseIf cmbPreferenceName.Items.Count > 0 Then
                    cmbPreferenceName.SelectedIndex = 0
                End If
            Else
                If cmbPreferenceName.Items.Count > 0 Then
                    cmbPreferenceName.SelectedIndex = 0
                End If
            End If

            ' Load Home Location
            Database = New cDatabase
            Dim obj As Object
            obj = Database.GetDBValue("UserPreferences", "ItemLocation", " where userid=" & CurrentUserID.ToString)
            ' The location textbox is only overwritten when the stored value is not DBNull.
            If obj IsNot System.DBNull.Value Then
                TxtLocation.Text = obj
            End If

            OriginatingPostcode = Database.GetDBValue("UserPreferences", "OriginatingPostcode", " where userid=" & CurrentUserID.ToString)
            ' Runs after the preference data is in place, and runs again even though
            ' FrmAddItem_Load already called RedoCategories.
            RedoCategories()

            ShowStores(g_StorePresent)

        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem LoadPreferences : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try

    End Sub

    ''' <summary>
    ''' A category ID below 1, such as the -1 of the "None" entry, clears and hides the condition
    ''' controls without calling out. Any other ID asks cGetCategoryFeatures for that category's
    ''' conditions on the current site, and each result is a ComboListBox.
    ''' </summary>
    Private Sub loadItemConditionCombo(ByVal categoryId As Integer)
        If categoryId < 1 Then
            ddlItemCondition.Items.Clear()
            ddlItemCondition.Visible = False
            lblItemCondition.Visible = False
            Return
        End If
        Dim conditions As Microsoft.VisualBasic.Collection
        Dim categoryFeatures As New cGetCategoryFeatures
        categoryFeatures.Context = Context
        conditions = categoryFeatures.getItemConditionForCategoryTemp(categoryId, Context.Site)

        ddlItemCondition.Items.Clear()
        For Each condition As ComboListBox In conditions
            ddlItemCondition.Items.Add(condition)
        Next


        ' The condition label and list are shown only when at least one condition came back, and
        ' then the first condition is preselected.
        If conditions.Count > 0 Then
            ddlItemCondition.Visible = True
            lblItemCondition.Visible = True
        Else
            ddlItemCondition.Visible = False
            lblItemCondition.Visible = False
        End If

        If ddlItemCondition.Items.Count > 0 Then
            ddlItemCondition.SelectedIndex = 0
        End If

    End Sub


    ''' <summary>
    ''' Selects the condition whose ItemData equals the given ID and returns at once. Example: if
    ''' the list holds IDs 1000 and 3000 and the request is 2500, nothing matches and index 0 is
    ''' selected. An empty list is left unchanged.
    ''' </summary>
    Private Sub setItemConditionCombo(ByVal itemConditionId As Integer)

        If ddlItemCondition.Items.Count > 0 Then
            For Each condition As ComboListBox In ddlItemCondition.Items
                If condition.ItemData = itemConditionId Then
                    ddlItemCondition.SelectedItem = condition
                    Return
                End If
            Next
            ddlItemCondition.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' The fixed-price store option, both store-category labels and the change button are always
    ''' shown or hidden together.
    ''' </summary>
    Private Sub ShowStores(ByVal state As Boolean)
        radStoresFixedPrice.Visible = state
        lblStoreCat.Visible = state
        lblStoresCategory.Visible = state
        btnStoresCatChange.Visible = state
    End Sub

    ''' <summary>
    ''' The button colour encodes the specifics state: red for none specified, orange for reloaded
    ''' but not checked, green for specified. Any other value keeps the current colour. Visibility
    ''' is set separately from the colour.
    ''' </summary>
    Private Sub btnItemSpecificsVisible(ByVal vis As Boolean, ByVal ShowType As SpecificsType)
        Try
            Select Case ShowType
                Case SpecificsType.NoneSpecified
                    btnItemSpecifics.BackColor = Color.Red
                Case SpecificsType.ReloadedNotChecked
                    btnItemSpecifics.BackColor = Color.Orange
                Case SpecificsType.Specified
                    btnItemSpecifics.BackColor = Color.Green
            End Select
            btnItemSpecifics.Visible = vis
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem btnItemSpecificsVisible : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
    End Sub

    ''' <summary>
    ''' Both combos begin with a "None" entry (ItemData -1) at index 0, followed by the user's
    ''' previous categories, newest first because of the LastTimeUsed desc ordering. Index 1 is
    ''' therefore the most recently used category.
    ''' </summary>
    Private Sub RedoCategories()
        ' we don't want the category and store category events firing while the lists are refilled
        ' so we need to set the global variable UpdatingCategory = true
        ' and set it false again once the lists are loaded
        Try
            UpdatingCategory = True
            Dim sSQL As String
            cboCategory1.Items.Clear()
            cboCategory2.Items.Clear()

            Dim Recordset As Recordset = New Recordset
            Recordset.ActiveConnection = cnn
            Recordset.CursorType = CursorTypeEnum.adOpenStatic


            ' Load All Previous Categories
            cboCategory1.Items.Add(New ComboListBox("None", -1))
            cboCategory2.Items.Add(New ComboListBox("None", -1))
            sSQL = "select * from PreviousCategories where userid=" & CurrentUserID.ToString & " order by LastTimeUsed desc"
            Recordset.Open(sSQL)
            If Recordset.EOF = False Then
                Do Until Recordset.EOF
                    cboCategory1.Items.Add(New ComboListBox(Recordset.Fields("CategoryName").Value, Recordset.Fields("CategoryID").Value))
                    cboCategory2.Items.Add(New ComboListBox(Recordset.Fields("CategoryName").Value, Recordset.Fields("CategoryID").Value))
                    Recordset.MoveNext()
                Loop
            End If
            Recordset.Close()

            ' Set Last Used Category
            UpdatingCategory = False
            ' When a category is already set, FindString picks the first entry whose text starts
            ' with Category1. CLng(txtCategory.Text) needs that textbox to hold a number, or the
            ' Catch shows a message.
            If CategoryID1 > 0 Then
                cboCategory1.SelectedIndex = cboCategory1.FindString(Category1)
                If CheckItemSpecifics(CLng(txtCategory.Text)) Then
                    btnItemSpecificsVisible(True, SpecificsType.NoneSpecified)
                Else
                    btnItemSpecificsVisible(False, SpecificsType.NoneSpecified)
                End If
            Else
                ' Example: with three stored categories the combo holds four items, so index 1,
                ' the newest, is chosen and its ID goes into txtCategory. With none stored, "None"
                ' is chosen and txtCategory becomes -1.
                If cboCategory1.Items.Count > 1 Then
                    cboCategory1.SelectedIndex = 1
                    txtCategory.Text = cboCategory1.SelectedItem.itemdata
                Else
                    cboCategory1.SelectedIndex = 0
                    txtCategory.Text = cboCategory1.SelectedItem.itemdata
                End If

            End If

            ' The second category falls back to "None" (-1), not to the most recently used one.
            If CategoryID2 > 0 Then
                cboCategory2.SelectedIndex = cboCategory2.FindString(Category2)
            Else
                cboCategory2.SelectedIndex = 0
                txtCategory2.Text = cboCategory2.SelectedItem.itemdata
            End If
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem Redo Categories : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the text fields, builds the grid columns and resets both category IDs to -1.
    ''' RedoCategories treats -1 as no category, because it tests for values above 0.
    ''' </summary>
    Private Sub InitializeForm()
        Try
            txtAuctionDescription.Text = ""
            txtAdditionalInformation.Text = ""
            TxtTitle.Text = ""
            TxtSubtitle.Text = ""
            txtItemTitle.Text = ""
            txtItemDescription.Text = ""

            InitializeTable()
            CategoryID1 = -1
            CategoryID2 = -1
            btnPaymentsPostTo.Enabled = True
            btnPaymentReturn.Enabled = True
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem Initialize Form : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try

    End Sub

    ''' <summary>
    ''' Splits the path at the last backslash, with the folder keeping its trailing backslash. It
    ''' builds the user name, a dash, the current date and time with spaces, colons and slashes
    ''' removed, the index and the original file name. The copy goes into the same folder. With no
    ''' backslash, InStrRev gives 0, so the folder part is empty and the whole string is the file
    ''' name. The new name goes into DescItems(index).UploadedFilename, and the function returns the
    ''' full new path, or Nothing after a failure.
    ''' </summary>
    Private Function CopyImage(ByVal ImageFilename As String, ByVal index As Integer) As String
        Try
            Dim sLongImageFilename As String = ""
            Dim sShortImageFilename As String = ""
            Dim sPath As String = ""

            sShortImageFilename = Mid(ImageFilename, InStrRev(ImageFilename, "\") + 1)
            sPath = Mid(ImageFilename, 1, InStrRev(ImageFilename, "\"))
            sLongImageFilename = CurrentUserName & "-" & Replace(Replace(Replace(Now.ToShortDateString & Now.ToLongTimeString, " ", ""), ":", ""), "/", "") & index.ToString & sShortImageFilename
            FileSystem.FileCopy(ImageFilename, sPath & sLongImageFilename)
            DescItems(index).UploadedFilename = sLongImageFilename
            CopyImage = sPath & sLongImageFilename
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem CopyImage : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
    End Function

    ''' <summary>
    ''' Returns the index of the first picture row whose Main box is checked and puts that picture's
    ''' upload path into ModArray(0). If no row is checked, it returns 0 and leaves ModArray(0) as
    ''' it was.
    ''' </summary>
    Private Function GetCheckedGalleryItem()
        Try
            Dim HoldValue As Integer = 0
            For i As Integer = 0 To XPTable.RowCount - 1
                If TableModel1(i, 0).Checked = True Then
                    ModArray(0) = "c:\DalriRa\UploadImages\" & DescItems(i).UploadedFilename
                    HoldValue = i
                    Exit For
                End If
            Next
            Return HoldValue
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem GetCheckedGalleryItem : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
    End Function


    ''' <summary>
    ''' Shrinks DescItems to one element on close, so picture data from this listing does not carry
    ''' over to the next use of the form.
    ''' </summary>
    Private Sub FrmAddTemplateItem_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ReDim DescItems(0)
    End Sub

    ''' <summary>
    ''' Runs in four separate Try blocks, so a failure in one stage is reported and the later stages
    ''' still run. The ship-to control gets its site and context before RedoCategories and its
    ''' Initialize call, as the comment inside requires.
    ''' </summary>
    Public Sub FrmAddItem_Load()
        Try
            frmResizer.InitResizer(Me, 800, 600)
            ' moved here due to timing issues have to intitialize country first
            CtlShipToLocations.p_SiteId = Context.Site
            CtlShipToLocations.Context = Context
            Me.RedoCategories()
            CtlShipToLocations.Initialize()
            CtlShipToLocations.FillInitialValues(New StringCollection)
            temp1Resizer.InitResizer(pnlTemplateItem, 0, 0)
            temp2Resizer.InitResizer(pnlMultiPics, 0, 0)
            temp3Resizer.InitResizer(pnlHTMLEdit, 0, 0)
            If LowResolution Then
                Me.Size = New Size(800, 600)
            End If
            btnItemAdd.Visible = True
            btnItemRemove.Visible = True
            btnItemMoveUp.Visible = True
            btnItemMoveDown.Visible = True
            btnItemOK.Visible = False
            btnItemCancel.Visible = False

            ' The cross-border checkbox is made visible only for the UK, Ireland, US and Canada
            ' sites; for other sites it keeps its existing visibility.
            If Context.Site = SiteCodeType.UK Or Context.Site = SiteCodeType.Ireland Or Context.Site = SiteCodeType.US Or Context.Site = SiteCodeType.Canada Then
                chkCrossBorders.Visible = True
            End If

            cSkinForm.SkinForm(Me)

        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem Load1 : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try

        Try
            SelectTemplateItem(cTemplates.TemplateListingType.MultiplePics)
            InitializeForm()
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem Load2 : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try

        Try
            ' startingup stays True while the combos are filled and is set back to False just
            ' before ChangeAuctionType and PerformChecks run.
            startingup = True
            Dim InitDurationList() As String = Split("Days_1;Days_3;Days_5;Days_7;Days_10;Days_30;Days_60;Days_90;Days_120;GTC", ";")
            For Each InitDuration As String In InitDurationList
                If Not InitDuration = "CustomCode" Then
                End If

            Next

            ' The picture-display and listing-type combos list enum names, leaving out CustomCode
            ' and, for listing types, Unknown. Index 0 selects the first name kept.
            Dim PicDisplayNames() As String = [Enum].GetNames(GetType(PhotoDisplayCodeType))
            For Each PicDisplayName As String In PicDisplayNames
                If Not PicDisplayName = "CustomCode" Then
                    cboPicDisplay.Items.Add(PicDisplayName)
                End If
            Next

            Dim TypeNames() As String = [Enum].GetNames(GetType(ListingTypeCodeType))

            For Each ListTypeName As String In TypeNames
                If Not ListTypeName = "CustomCode" And Not ListTypeName = "Unknown" Then
                    CboListType.Items.Add(ListTypeName)
                End If
            Next
            ' SelectedIndex MUST be before event connection occurs

            CboDuration.SelectedIndex = CboDuration.FindStringExact("7")
            cboPicDisplay.SelectedIndex = 0
            CboListType.SelectedIndex = 0

        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem Load3 : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try

        ' SECOND TWO Calls were moved down here, because they load the Categoryid which is used for loading user defined categories and item sepcifics
        Try
            LoadPreferences(-1)


            CtlShipping1.Context = Context
            CtlShipping1.LoadControl()
            CtlShipping1.Initialize()

            StoreCatId1 = -1
            StoreCatId2 = -1

            ' Now load charities
            If Context.Site = SiteCodeType.UK Or Context.Site = SiteCodeType.US Then
                chkCharityDonate.Checked = False
                cboCharityName.Enabled = False
                cboCharityPercentage.Enabled = False
                InitializeCharities()
            Else
                pnlCharity.Enabled = False
            End If
            startingup = False
            ChangeAuctionType()
            PerformChecks()

        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem Load4 : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
    End Sub


    ''' <summary>
    ''' Immediate Buy It Now is offered only when Paypal and fixed price are both checked and none
    ''' of postal order, cheque, other, credit cards or escrow is ticked. The money-transfer box is
    ''' not tested. Example: Paypal, fixed price and credit cards ticked hides the box and unchecks
    ''' it.
    ''' </summary>
    Private Sub PerformChecks()
        Try
            If chkPaypal.Checked = True And radAuctionTypeFixedPrice.Checked = True Then


                If chkPostalorder.Checked = True Or chkPersonalCheque.Checked = True Or chkOther.Checked = True Or chkCreditCards.Checked = True Or chkEscrow.Checked = True Then
                    chkBuyNowImmediate.Visible = False
                    chkBuyNowImmediate.Checked = False
                Else
                    chkBuyNowImmediate.Visible = True
                End If
            Else
                chkBuyNowImmediate.Visible = False
                chkBuyNowImmediate.Checked = False
            End If
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem PerformChecks : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
    End Sub

    Private Function ImmediatePaymentPossible() As Boolean

        Return True

    End Function

End Class
