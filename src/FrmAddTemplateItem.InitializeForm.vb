' Sets up the template-item form. It builds the column layouts of the two XPTable grids, fills the
' preference, payment, ship-to and recent-category controls from ADODB recordsets filtered by
' CurrentUserID, and clears the text fields for a new template. FrmAddItem_Load sets the order:
' resizers and the ship-to control first, then InitializeForm for the grids, then the enum-driven
' listing combos, then LoadPreferences (which calls RedoCategories and ShowStores), shipping,
' charity, and finally ChangeAuctionType and PerformChecks. The methods share form-level state
' such as CategoryID1/2, UpdatingCategory, startingup, DescItems and PaypalInfo.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.IO
Imports ADODB
Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
Imports XPTable.Models
Imports XPTable.Renderers

Partial Public Class FrmAddTemplateItem
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Declared WithEvents so the Handles clause on PicSel subscribes to PictureSelectOK on
    ''' whatever picture form is assigned here.
    ''' </summary>
    Private WithEvents f_selpics As frmSelectPictures


    Private Sub PicSel() Handles f_selpics.PictureSelectOK
        PicSelected()
    End Sub

    ''' <summary>
    ''' Column order is significant: GetCheckedGalleryItem reads the Main check from cell 0, and
    ''' rows line up with DescItems by index.
    ''' </summary>
    Private Sub InitializeTable()
        Try
            '22/04/06
            With XPTable
                ' BeginUpdate and EndUpdate bracket the column and style changes so the grid
                ' redraws once instead of after each change.
                .BeginUpdate()
                .ColumnModel.Columns.Add(New XPTable.Models.CheckBoxColumn("Main", 40, True))
                .ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Image", 40, True))
                ' The third constructor argument is visibility, so the file name travels with each
                ' row without being shown.
                .ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ImageFilename", 10, False))
                .ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 180, True))
                .ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Description", 150, True))
                .ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Image", 20, True))
                .Font = New Font("Arial", 7, FontStyle.Regular)
                TableModel1.Table.BackColor = Color.Azure
                TableModel1.Table.AlternatingRowColor = Color.LightCyan
                TableModel1.Table.ForeColor = Color.Black

                ' Each row is 40 high to match the 40-wide thumbnail column.
                TableModel1.RowHeight = 40

                .EndUpdate()
            End With
            Dim renderer As New XPHeaderRenderer()
            Dim renderer2 As New GradientHeaderRenderer()
            Dim renderer3 As New FlatHeaderRenderer()

            ' Only the gradient header renderer is applied, and the category grid below gets the
            ' same one.
            XPTable.HeaderRenderer = renderer2

            '05/08/05
            With XPTableCat
                ' Clearing first means the category grid ends with exactly these three columns
                ' however many times this runs.
                .ColumnModel.Columns.Clear()
                .BeginUpdate()
                ' The hidden CategoryId column carries the id beside the visible name, and the
                ' Match column shows a progress bar.
                .ColumnModel.Columns.Add(New XPTable.Models.TextColumn("CategoryId", 10, False))
                .ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Category Name", 280, True))
                .ColumnModel.Columns.Add(New XPTable.Models.ProgressBarColumn("Match", 100, True))
                .Font = New Font("Arial", 7, FontStyle.Regular)
                TableModel2.Table.BackColor = Color.Azure
                TableModel2.Table.AlternatingRowColor = Color.LightCyan
                TableModel2.Table.ForeColor = Color.Black
                TableModel2.RowHeight = 20
                .EndUpdate()
                .HeaderRenderer = renderer2
            End With
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem InitializeTable : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the payment, ship-to, instructions and returns settings of the preference selected in
    ''' cmbPreferenceName. It runs five queries one after another on one recordset, closing it
    ''' before each reopen. With no selection, Items(-1) throws, the error is reported, and no
    ''' control changes.
    ''' </summary>
    Private Sub LoadPaymentInfo()
        Try
            Dim PrefId As Long
            ' itemdata holds the PreferenceID that LoadPreferences stored with each combo entry.
            PrefId = CLng(cmbPreferenceName.Items(cmbPreferenceName.SelectedIndex).itemdata)
            'get the paypal payment options first as these are also in the paypal table
            Dim RS As ADODB.Recordset
            '05/05/05
            RS = New ADODB.Recordset
            RS.ActiveConnection = cnn
            ' Cursor type 3 is the ADO static cursor.
            RS.CursorType = 3
            Dim SQL As String
            '18/10/05
            SQL = "Select * from Preferences,Paypal,Payments where Preferences.userid=" & CurrentUserID.ToString & " AND Preferences.paypalid=paypal.paypalid AND Payments.paymentid=preferences.paymentid AND payments.paypal = true AND preferences.preferenceid=" & PrefId.ToString
            'find out if paypal is included
            '20/05/07
            RS.Open(SQL)
            ' A row exists only when the preference's payment record has its paypal flag set.
            ' Otherwise only the PayPal box is cleared, and txtPaypalemail and PaypalInfo keep
            ' their earlier values.
            If (Not RS.EOF) Then
                chkPaypal.Checked = True
                txtPaypalemail.Text = CStr(RS.Fields("EmailAddress").Value)
                PaypalInfo.Paypalemail = CStr(RS.Fields("EmailAddress").Value)
                ' CStr on a DBNull field throws, so missing user names and passwords become empty
                ' strings instead.
                If RS.Fields("UserName").Value IsNot DBNull.Value Then
                    PaypalInfo.UserName = CStr(RS.Fields("UserName").Value)
                Else
                    PaypalInfo.UserName = ""
                End If
                If RS.Fields("Password").Value IsNot DBNull.Value Then
                    PaypalInfo.Password = CStr(RS.Fields("Password").Value)
                Else
                    PaypalInfo.Password = ""
                End If
            Else
                chkPaypal.Checked = False
            End If
            ' The recordset must be closed before Open is called again with the next SQL text.
            RS.Close()


            SQL = "Select * from Preferences,Payments where Preferences.userid=" & CurrentUserID.ToString & " AND Preferences.paymentid=payments.paymentid  AND preferences.preferenceid=" & PrefId.ToString
            '20/05/07
            RS.Open(SQL)
            If (Not RS.EOF) Then
                ' Each flag goes through CBool, so a null field throws here and skips all the
                ' later queries.
                chkPostalorder.Checked = CBool(RS.Fields("Postalorder_bankersdraft").Value)
                chkPersonalCheque.Checked = CBool(RS.Fields("PersonalCheque").Value)
                chkOther.Checked = CBool(RS.Fields("OtherSeeDescription").Value)
                chkCreditCards.Checked = CBool(RS.Fields("CreditCards").Value)
                chkEscrow.Checked = CBool(RS.Fields("Escrow").Value)
            End If
            RS.Close()

            SQL = "Select * from Preferences where Preferences.userid=" & CurrentUserID.ToString & "  AND preferences.preferenceid=" & PrefId.ToString
            '20/05/07
            RS.Open(SQL)
            If (Not RS.EOF) Then
                ' The stored ship-to string is handed to the control to restore its ticked
                ' locations.
                CtlShipToLocations.FillInitialValuesFromString(CStr(RS.Fields("ShipToLocations").Value))
            End If
            RS.Close()

            SQL = "Select * from Preferences,PaymentInstructions where Preferences.userid=" & CurrentUserID.ToString & " AND Preferences.paymentinstructionsid=paymentinstructions.paymentinstructionsid AND preferences.preferenceid=" & PrefId.ToString
            '20/05/07
            RS.Open(SQL)
            If (Not RS.EOF) Then
                ' Only set when the preference has linked instructions; otherwise the box keeps
                ' its current text.
                txtPayment.Text = RS.Fields("PaymentInstructions").Value
            End If
            RS.Close()

            SQL = "Select * from Preferences,ReturnsPolicy where Preferences.userid=" & CurrentUserID.ToString & " AND Preferences.returnspolicyid=returnspolicy.returnspolicyid AND preferences.preferenceid=" & PrefId.ToString
            '20/05/07
            RS.Open(SQL)
            If (Not RS.EOF) Then
                txtReturns.Text = RS.Fields("ReturnsPolicy").Value
            End If
            RS.Close()
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem LoadPaymentInfo : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cmbPreferenceName with the user's preferences and then picks the selection. It also
    ''' loads the item location and originating postcode, rebuilds the category combos and shows or
    ''' hides the store controls.
    ''' </summary>
    Private Sub LoadPreferences(Optional ByVal PrefId As Integer = -1)
        '05/05/05
        Try
            cmbPreferenceName.Items.Clear()
            Dim RS As New ADODB.Recordset
            RS.ActiveConnection = cnn
            RS.CursorType = 3

            Dim SQL As String
            SQL = "Select * from Preferences where userid=" & CurrentUserID.ToString
            '20/05/07
            RS.Open(SQL)
            If (Not RS.EOF) Then
                While Not RS.EOF
                    ' The preference name is the display text and the PreferenceID is the item
                    ' data that LoadPaymentInfo reads back.
                    cmbPreferenceName.Items.Add(New ComboListBox(CStr(RS.Fields("PreferenceName").Value), RS.Fields("PreferenceID").Value))
                    RS.MoveNext()
                End While
            End If
            RS.Close()

            ' If PreviousPreferenceId is 7 and that entry sits at index 2, index 2 is selected. If
            ' the id is not found (-1), or none was set, the first entry is used. An empty list
            ' gets no selection.
            If PreviousPreferenceId > (-1) Then
                Dim i As Integer
                i = GetIndexInCombo(Me.cmbPreferenceName, PreviousPreferenceId)
                If i > -1 Then
                    Me.cmbPreferenceName.SelectedIndex = i
                Else
                    If cmbPreferenceName.Items.Count > 0 Then Me.cmbPreferenceName.SelectedIndex = 0
                End If
            Else
                If cmbPreferenceName.Items.Count > 0 Then Me.cmbPreferenceName.SelectedIndex = 0
            End If

            Dim database As New cDatabase
            Dim res As Object
            res = database.GetDBValue("UserPreferences", "ItemLocation", " where userid=" & CurrentUserID.ToString)
            ' The location is only overwritten when the stored value is not DBNull.
            If res IsNot DBNull.Value Then TxtLocation.Text = res
            OriginatingPostcode = database.GetDBValue("UserPreferences", "OriginatingPostcode", " where userid=" & CurrentUserID.ToString)
            RedoCategories()
            ShowStores(g_StorePresent)
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem LoadPreferences : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
    End Sub
    ''' <summary>
    ''' The four store controls are always shown or hidden together.
    ''' </summary>
    Private Sub ShowStores(ByVal state As Boolean)
        radStoresFixedPrice.Visible = state
        lblStoreCat.Visible = state
        lblStoresCategory.Visible = state
        btnStoresCatChange.Visible = state
    End Sub


    '17/07/07
    Private Sub btnItemSpecificsVisible(ByVal vis As Boolean, ByVal ShowType As SpecificsType)
        ' The colour shows the item-specifics state: red for none, orange for reloaded but
        ' unchecked, green for specified. Visibility is set separately from colour.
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
    ''' Rebuilds both category combos from the user's previously used categories. It then either
    ''' reselects the current categories by name or applies defaults, and fills txtCategory and
    ''' txtCategory2 with the chosen ids.
    ''' </summary>
    Private Sub RedoCategories()
        Try
            ' The flag is raised while the combos are cleared and refilled, and lowered before any
            ' SelectedIndex is set.
            UpdatingCategory = True
            cboCategory1.Items.Clear()
            cboCategory2.Items.Clear()
            Dim RS As New ADODB.Recordset
            RS.ActiveConnection = cnn
            RS.CursorType = 3
            ' Both combos start with "None" (item data -1) at index 0, so real categories begin at
            ' index 1.
            cboCategory1.Items.Add(New ComboListBox("None", -1))
            cboCategory2.Items.Add(New ComboListBox("None", -1))
            Dim SQL As String
            ' Newest first, so index 1 is always the most recently used category.
            SQL = "select * from PreviousCategories where userid=" & CurrentUserID.ToString & " order by LastTimeUsed desc"
            '20/05/07
            RS.Open(SQL)
            If (Not RS.EOF) Then
                While Not RS.EOF
                    cboCategory1.Items.Add(New ComboListBox(CStr(RS.Fields("CategoryName").Value), RS.Fields("CategoryID").Value))
                    cboCategory2.Items.Add(New ComboListBox(CStr(RS.Fields("CategoryName").Value), RS.Fields("CategoryID").Value))
                    RS.MoveNext()
                End While
            End If
            RS.Close()
            UpdatingCategory = False
            If CategoryID1 > 0 Then
                ' FindString matches by prefix and returns -1 when nothing matches, which leaves
                ' the combo with no selection.
                cboCategory1.SelectedIndex = cboCategory1.FindString(Category1)
                '17/07/07
                'dont take last2, only if theres changes.
                Dim bResult As Boolean
                ' CLng needs txtCategory to hold a number already.
                bResult = CheckItemSpecifics(CLng(txtCategory.Text))
                If bResult Then
                    '18/07/07
                    btnItemSpecificsVisible(True, SpecificsType.NoneSpecified)
                Else
                    btnItemSpecificsVisible(False, SpecificsType.NoneSpecified)
                End If
            Else
                ' With history [A, B], the items are None, A, B; index 1 picks A and txtCategory
                ' gets A's id. With no history, "None" is chosen and txtCategory becomes -1.
                If cboCategory1.Items.Count > 1 Then
                    cboCategory1.SelectedIndex = 1
                    txtCategory.Text = cboCategory1.SelectedItem.itemdata
                Else
                    cboCategory1.SelectedIndex = 0
                    txtCategory.Text = cboCategory1.SelectedItem.itemdata
                End If
            End If

            ' The second category never defaults to a recent one; without an id it falls back to
            ' "None".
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


#End Region

    ''' <summary>
    ''' Clears the text fields, rebuilds the grid columns and sets both category ids to -1. When
    ''' LoadPreferences later calls RedoCategories, the default-selection branches are therefore
    ''' taken.
    ''' </summary>
    Private Sub InitializeForm()
        Try
            'clear form for new items
            '19/10/05
            txtAuctionDescription.Text = ""
            txtAdditionalInformation.Text = ""
            TxtTitle.Text = ""
            TxtSubtitle.Text = ""
            txtItemTitle.Text = ""
            txtItemDescription.Text = ""
            InitializeTable()
            CategoryID1 = (-1)
            CategoryID2 = (-1)
            btnPaymentsPostTo.Enabled = True
            btnPaymentReturn.Enabled = True
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem Initialize Form : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
    End Sub


    ''' <summary>
    ''' Copies an image into its own folder under a new name and records that name in
    ''' DescItems(index). For "C:\pics\a.jpg" and index 2, the folder is "C:\pics\", the short name
    ''' is "a.jpg", and the copy is "&lt;user&gt;-&lt;stamp&gt;-2-a.jpg". It returns the full path
    ''' of the copy, or Nothing after a reported error.
    ''' </summary>
    Private Function CopyImage(ByVal ImageFilename As String, ByVal index As Integer) As String
        Try
            Dim newImage, NewFullpath, ImageShortfilename As String
            newImage = ""
            ImageShortfilename = ""
            NewFullpath = ""
            ' With no backslash, InStrRev gives 0, so the short name is the whole string and the
            ' folder part is empty.
            ImageShortfilename = Mid(ImageFilename, InStrRev(ImageFilename, "\") + 1)
            NewFullpath = Mid(ImageFilename, 1, InStrRev(ImageFilename, "\"))
            ' The stamp joins the short date and long time with spaces, colons and slashes
            ' removed, so it resolves to seconds. Adding the index keeps names apart for images
            ' copied within the same second.
            newImage = CurrentUserName & "-" & (Replace(Replace(Replace(Now.ToShortDateString & Now.ToLongTimeString, " ", ""), ":", ""), "/", "")) & "-" & index.ToString & "-" & ImageShortfilename 'timestamp value, ensures unique file.
            FileCopy(ImageFilename, NewFullpath & newImage)
            DescItems(index).UploadedFilename = newImage
            CopyImage = NewFullpath & newImage
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem CopyImage : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
    End Function

    ''' <summary>
    ''' Finds the first row whose Main box is ticked, puts its upload path in ModArray(0) and
    ''' returns the row index. It returns 0 both when row 0 is ticked and when nothing is, and in
    ''' the second case ModArray(0) is left as it was.
    ''' </summary>
    Private Function GetCheckedGalleryItem()
        Try
            Dim x As Integer
            Dim i As Integer
            i = 0
            x = 0
            For x = 0 To XPTable.RowCount - 1
                If TableModel1(x, 0).Checked = True Then
                    ' Row x is read from DescItems(x), so grid rows and the array must stay in the
                    ' same order.
                    ModArray(0) = "c:\DalriRa\UploadImages\" & DescItems(x).UploadedFilename
                    i = x
                    Exit For
                End If
            Next
            GetCheckedGalleryItem = i
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem GetCheckedGalleryItem : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
    End Function

    Private Sub FrmAddTemplateItem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' ReDim without Preserve throws away every entry and leaves a single empty element.
        ReDim DescItems(0)
    End Sub

    ''' <summary>
    ''' Each Try block reports its own error and lets the later blocks still run, so one failing
    ''' stage does not stop the rest of the form from loading.
    ''' </summary>
    Public Sub FrmAddItem_Load()
        Try
            frmResizer.InitResizer(Me, 800, 600)
            CtlShipToLocations.p_SiteId = CInt(Context.Site)
            CtlShipToLocations.Context = Context
            ' This first pass runs before InitializeForm resets CategoryID1/2; LoadPreferences
            ' rebuilds the combos again later.
            RedoCategories()
            CtlShipToLocations.Initialize()
            Dim ShipToLocations As New StringCollection
            CtlShipToLocations.FillInitialValues(ShipToLocations)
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


            cSkinForm.SkinForm(Me)
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem Load1 : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
        Try
            SelectTemplateItem(TemplateListingType.MultiplePics)
            InitializeForm()
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem Load2 : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
        Try
            ' startingup stays True while the combos are filled and is cleared just before
            ' ChangeAuctionType and PerformChecks.
            startingup = True
            Dim item As String

            Dim type As Type = GetType(PhotoDisplayCodeType)
            Dim itemnames() As String = [Enum].GetNames(type)
            ' The combo holds enum member names as plain strings, leaving out CustomCode.
            For Each item In itemnames
                If item <> "CustomCode" Then
                    cboPicDisplay.Items.Add(item)
                End If
            Next
            Dim type2 As Type = GetType(ListingTypeCodeType)
            Dim itemnames2() As String = [Enum].GetNames(type2)
            For Each item In itemnames2
                '04/02/09
                If item <> "CustomCode" And item <> "Unknown" Then

                    CboListType.Items.Add(item)
                End If
            Next

            ' Defaults to a duration of 7; if no item reads exactly "7", the index becomes -1.
            CboDuration.SelectedIndex = CboDuration.FindStringExact("7")
            cboPicDisplay.SelectedIndex = 0
            '12/07/07
            CboListType.SelectedIndex = 0
        Catch ex As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem Load3 : " & ex.Message, MsgBox2.MsgType.ProgramError)
        End Try
        Try
            LoadPreferences(-1)
            CtlShipping1.Context = Context
            CtlShipping1.LoadControl()
            CtlShipping1.Initialize()
            StoreCatId1 = -1
            StoreCatId2 = -1
            ' Charity options are set up only for the UK and US sites; on other sites the whole
            ' panel is disabled.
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
    ''' The immediate-payment box is shown only for a fixed-price listing that takes PayPal and no
    ''' other payment method. In every other case it is hidden and unchecked, so a hidden box is
    ''' never left ticked. For example, PayPal plus personal cheque hides it.
    ''' </summary>
    Private Sub PerformChecks()
        Try
            If chkPaypal.Checked = True And radAuctionTypeFixedPrice.Checked = True Then
                If chkPostalorder.Checked = False And chkPersonalCheque.Checked = False And chkOther.Checked = False And _
                chkCreditCards.Checked = False And chkEscrow.Checked = False Then
                    '28/09/05
                    'only if paypal only. if paypal and other, then set immediate payment in ebay manually.
                    chkBuyNowImmediate.Visible = True
                Else
                    chkBuyNowImmediate.Visible = False
                    chkBuyNowImmediate.Checked = False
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
        ' Returns True without looking at any form state.
        Return True

    End Function
End Class
