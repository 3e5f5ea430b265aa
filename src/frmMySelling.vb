''' <summary>
''' Lets the user pick a listing template from a category tree and previews both its picture and its
''' filled-in HTML. LoadTreeview builds the tree from cTemplates data at load, and selecting a node
''' fills flpTemplates with ctlTemplateItem controls whose clicks route to ClickHandler.
''' ClickHandler renders the template HTML into htmlstring through CreateViewFromDB, records the
''' choice in LastTemplate and MainTemplateId, and calls LoadPicSelected, which calls LoadTemplate
''' to show a locally cached picture or download and cache it. htmlstring is shared state that the
''' preview tab and WebBrowser display whenever they are refreshed.
''' </summary>
Public Class frmMySelling
    Public TemplateItemTitles As cTemplates.TemplateItemType
    Private m_templatetext As String
    Private htmlstring As String = ""
    Private PreviousNodeIndex As Integer
    Private bStartup As Boolean

    Public Property TemplateText() As String
        Get
            Return m_templatetext
        End Get
        Set(ByVal value As String)
            ' Setting the text also replaces the HTML shown by the preview tab, until a template
            ' click overwrites htmlstring.
            m_templatetext = value
            htmlstring = m_templatetext
        End Set
    End Property


    Private Sub LoadTreeview()
        'Load categories and templates into the treeview
        Dim objCategories As New cTemplates
        Dim xCategories() As DalriRaWS.CategoryType
        xCategories = objCategories.GetCategories() 'Load the Categories

        If xCategories Is Nothing Then Exit Sub

        ' Category nodes get Tag "0", the string of NodeType.Category, and carry the CatId in
        ' Name; AfterSelect uses that Tag to tell them from template nodes.
        For cnt = 0 To xCategories.GetUpperBound(0) - 1
            Dim tn As New TreeNode
            tn.Tag = CInt(NodeType.Category).ToString
            tn.Name = xCategories(cnt).CatId.ToString
            tn.Text = xCategories(cnt).CategoryName
            tn.ImageIndex = 0
            tn.SelectedImageIndex = 1
            tvCategories.Nodes.Add(tn)

            Dim objTemplates As New cTemplates
            Dim xTemplates() As DalriRaWS.TemplateType
            xTemplates = objTemplates.GetTemplatesForCategory(xCategories(cnt).CatId)
            ' Template children are only added when the array's upper bound is at least 1.
            If UBound(xTemplates) > 0 Then
                Dim cnt1 As Integer
                For cnt1 = 0 To UBound(xTemplates) - 1
                    If xTemplates(cnt1).PicFilename <> "" Then
                        Dim xFileName As String = xTemplates(cnt1).PicFilename
                        ' The node text is the picture name without folder or extension, e.g.
                        ' "Cat1/Blue Wave.jpg" becomes "Blue Wave.jpg" and then "Blue Wave"; a
                        ' name with no dot makes Mid get length -1, which raises an
                        ' ArgumentException.
                        xFileName = Mid(xFileName, InStrRev(xFileName, "/") + 1)
                        xFileName = Mid(xFileName, 1, InStr(xFileName, ".") - 1)
                        Dim tn1 As New TreeNode
                        ' Template nodes store the numeric CatId in Tag and the TemplateId in
                        ' Name.
                        tn1.Tag = CInt(xCategories(cnt).CatId.ToString)
                        tn1.Name = xTemplates(cnt1).TemplateId.ToString
                        tn1.Text = xFileName
                        tn1.ImageIndex = 2
                        tn1.SelectedImageIndex = 3
                        ' Nodes(cnt) finds the category node just added because the tree starts
                        ' empty and categories are added in loop order.
                        tvCategories.Nodes(cnt).Nodes.Add(tn1)
                    End If
                Next
            End If
        Next


    End Sub

    ''' <summary>
    ''' Relative "/" paths become paths under TemplatesDir; anything that resolves outside that
    ''' folder is ignored before any directory is created or file deleted.
    ''' </summary>
    Private Sub LoadTemplate(ByVal TemplateFilename As String, ByVal RemoteFilename As String, Optional ByVal DeletePrevious As Boolean = False)
        Dim xFilename As String = ""
        Dim xFilenameOnly As String
        TemplateFilename = TemplatesDir & Replace(TemplateFilename, "/", "\")
        If Not IsInTemplatesDir(TemplateFilename) Then Exit Sub
        xFilename = Mid(TemplateFilename, InStrRev(TemplateFilename, "\") + 1)
        xFilename = Replace(xFilename, ".jpg", "")
        ' Only a lower-case ".jpg" is stripped for the label, since Replace is case-sensitive
        ' here.
        lblSelectedTemplate.Text = xFilename

        xFilename = TemplateFilename
        ' For "...Templates\Cat1\Sub\Blue.jpg" this yields "Cat1\Sub\Blue.jpg", then "Cat1\Sub"
        ' once the file name is cut off.
        xFilenameOnly = Mid(xFilename, InStr(xFilename, "Templates\") + ("Templates\").Length)
        xFilenameOnly = Mid(xFilenameOnly, 1, InStrRev(xFilenameOnly, "\") - 1)

        ' With a nested folder the category folder ("Cat1") is created before the full folder
        ' ("Cat1\Sub").
        If InStr(xFilenameOnly, "\") > 0 Then
            Dim xCategoryDir As String
            xCategoryDir = Mid(xFilenameOnly, 1, InStr(xFilenameOnly, "\") - 1)
            CheckCreateDir(TemplatesDir & "\" & xCategoryDir)
        End If

        CheckCreateDir(TemplatesDir & "\" & xFilenameOnly)

        Dim xPath As String = xFilename
        If DeletePrevious = True Then
            ' Deleting the cached copy forces the download branch below to fetch a fresh picture;
            ' a missing or locked file is ignored.
            If InStr(RemoteFilename, "http:") > 0 Then
                'Only delete it if it's a remote file and not a local one
                Try
                    Kill(xPath)
                    Application.DoEvents()
                Catch ex As Exception

                End Try
            End If
        End If

        ' The previous picture is kept so it can be disposed once the new one is in place.
        Dim xOldImage As Image = picSelectedTemplate.Image
        If System.IO.File.Exists(xPath) Then
            ' Image.FromFile keeps the file open for as long as the Image lives, so a copy is shown.
            Using xFileImage As Image = Image.FromFile(xPath)
                picSelectedTemplate.Image = New Bitmap(xFileImage)
            End Using
        Else
            Dim xImageURL = RemoteFilename
            ' Without a remote name the URL is built from the relative folder and the file name,
            ' e.g. ".../ListingTemplates/Cat1/Blue.jpg".
            If xImageURL = "" Then xImageURL = "http://www.templates.example/ListingTemplates/" & xFilenameOnly & "/" & Mid(xFilename, InStrRev(xFilename, "\") + 1)
            picSelectedTemplate.Image = ImageDownload(xImageURL)
            If picSelectedTemplate.Image IsNot Nothing Then
                Try
                    ' A failed save only loses the cache; the downloaded picture is still shown.
                    picSelectedTemplate.Image.Save(xPath)
                Catch ex As Exception

                End Try

            End If
        End If
        ' The identity check avoids disposing the image that is now on display.
        If xOldImage IsNot Nothing AndAlso xOldImage IsNot picSelectedTemplate.Image Then xOldImage.Dispose()

    End Sub

    Private Function IsInTemplatesDir(ByVal xPath As String) As Boolean
        Try
            ' An empty TemplatesDir means the current directory.
            Dim xBase As String = System.IO.Path.GetFullPath(If(String.IsNullOrEmpty(TemplatesDir), ".", TemplatesDir))
            ' The trailing separator stops a sibling such as "Templates2" from passing the prefix
            ' test for "Templates".
            If Not xBase.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) Then xBase &= System.IO.Path.DirectorySeparatorChar.ToString()
            Return System.IO.Path.GetFullPath(xPath).StartsWith(xBase, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            ' Paths that GetFullPath rejects count as outside the folder.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A positive TemplateId is looked up directly; otherwise the selected node's Name is used as
    ''' the template id.
    ''' </summary>
    Private Sub LoadPicSelected(Optional ByVal TemplateId As Long = -1)
        Dim objTemplate As New cTemplates
        Dim xNode As TreeNode
        Dim xTemplate As DalriRaWS.TemplateType
        xNode = tvCategories.SelectedNode
        If TemplateId > 0 Then
            xTemplate = objTemplate.GetTemplateDetails(TemplateId)
        Else
            xTemplate = objTemplate.GetTemplateDetails(xNode.Name)
        End If

        If xTemplate.PicFilename <> "" Then
            ' The picture file is passed as the local name and the template file as the remote
            ' name, so a cached copy is never deleted from here.
            LoadTemplate(xTemplate.PicFilename, xTemplate.TemplateFilename)

        End If
    End Sub

    Private Sub frmTemplateChooser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' bStartup stops AfterSelect from filling the panel while the first category is selected
        ' programmatically.
        bStartup = True
        flpTemplates.AutoScroll = True
        LoadTreeview()
        If tvCategories.Nodes.Count > 0 Then
            tvCategories.SelectedNode = tvCategories.Nodes(0)
            PreviousNodeIndex = 0
        End If
        bStartup = False
        ' A remembered category from an earlier click shows that template's picture again.
        If LastTemplate.TemplateCategoryId <> 0 Then
            LoadPicSelected(LastTemplate.TemplateId)
        End If
    End Sub

    Private Sub tvCategories_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvCategories.AfterSelect
        If bStartup = True Then Exit Sub

        Dim xCurrentNode As TreeNode

        xCurrentNode = tvCategories.SelectedNode

        ' Template nodes hold a numeric CatId in Tag, so a positive value marks a template;
        ' category nodes hold "0" and fall to the ElseIf.
        If xCurrentNode.Tag > 0 Then
            ' Disposing a control removes it from the panel, so the loop ends when the panel is
            ' empty.
            Do While flpTemplates.Controls.Count > 0
                flpTemplates.Controls(0).Dispose()
            Loop
            flpTemplates.Controls.Clear()
            Dim xItem As New ctlTemplateItem
            Dim xTemplate As DalriRaWS.TemplateType
            Dim xFilename As String = ""

            Dim objTemplate As New cTemplates
            xTemplate = objTemplate.GetTemplateDetails(xCurrentNode.Name)

            xItem.RemoteFilename = xTemplate.TemplateFilename
            xItem.TemplateFilename = xTemplate.PicFilename
            xItem.TemplateId = xTemplate.TemplateId
            AddHandler xItem.Templateitemclick2, New ctlTemplateItem.Templateitemclick2EventHandler(AddressOf ClickHandler)
            flpTemplates.Controls.Add(xItem)

            ' ClickHandler renders htmlstring first, so the WebBrowser receives the new HTML on
            ' the next line.
            ClickHandler(xTemplate.TemplateId, xTemplate.CatId) 'Auto-click on a template
            Web1.DocumentText = htmlstring
            LoadPicSelected(xTemplate.TemplateId)

        ElseIf xCurrentNode.Tag = CInt(NodeType.Category).ToString Then
            Do While flpTemplates.Controls.Count > 0
                flpTemplates.Controls(0).Dispose()
            Loop
            flpTemplates.Controls.Clear()


            Dim objTemplates As New cTemplates
            Dim xTemplates() As DalriRaWS.TemplateType

            xTemplates = objTemplates.GetTemplatesForCategory(CLng(xCurrentNode.Name))

            Dim i As Integer = 0

            ' Each item gets the category id so its click event can pass it on to ClickHandler.
            For i = 0 To xTemplates.GetUpperBound(0) - 1
                Dim objItem As New ctlTemplateItem
                Dim xFilename As String = ""
                objItem.RemoteFilename = xTemplates(i).TemplateFilename
                objItem.TemplateFilename = xTemplates(i).PicFilename
                objItem.TemplateId = xTemplates(i).TemplateId
                objItem.CategoryId = CLng(xCurrentNode.Name)
                flpTemplates.Controls.Add(objItem)
                AddHandler objItem.Templateitemclick2, New ctlTemplateItem.Templateitemclick2EventHandler(AddressOf ClickHandler)
            Next
        End If
    End Sub
    Private Sub ClickHandler(ByVal Templateid As Long, ByVal CategoryId As Long)
        Cursor.Current = Cursors.WaitCursor
        ' MainTemplateId and LastTemplate are set so the choice is available after the dialog
        ' closes and on the next load.
        MainTemplateId = Templateid

        CreateViewFromDB(TemplateItemTitles, Templateid)
        Cursor.Current = Cursors.Default
        LastTemplate.TemplateId = MainTemplateId
        LastTemplate.TemplateCategoryId = CategoryId
        LoadPicSelected(MainTemplateId)
    End Sub

    Private Sub CreateViewFromDB(ByVal TemplateItemTitles As cTemplates.TemplateItemType, ByVal templateid As Long)
        Dim objTemplates As New cTemplates
        Dim xTemplateHTML As String
        Dim xNewHTML As String
        xTemplateHTML = cTemplates.GetTemplateString(templateid)
        ' Multi-item listings are filled from DescItems, all others from SelectedPics.
        If TemplateItemTitles.ListingType = cTemplates.TemplateListingType.MultipleItems Then
            xNewHTML = objTemplates.AddTemplateItemMultiItems(TemplateItemTitles, DescItems, xTemplateHTML, True, False)
        Else
            xNewHTML = objTemplates.AddTemplateItemMultiPics(TemplateItemTitles, SelectedPics, xTemplateHTML, True, False)
        End If
        Application.DoEvents()
        htmlstring = xNewHTML
        Application.DoEvents()
        ' The UI thread is blocked for one second after the HTML is built.
        System.Threading.Thread.Sleep(1000)
    End Sub

    Private Sub tabPreviewTemplate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabPreviewTemplate.Enter
        ' The preview tab always shows the latest htmlstring when it is entered.
        Web1.DocumentText = htmlstring
    End Sub

    Private Enum NodeType
        Category
        Template
    End Enum

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub EnableControls(ByVal enable As Boolean)
        tvCategories.Enabled = enable
        btnCancel.Enabled = enable
        btnLoadAllTemplateThumbs.Enabled = enable
        btnOK.Enabled = enable
        tabsTemplates.Enabled = enable
    End Sub


    Private Sub btnLoadAllTemplateThumbs_Click(sender As System.Object, e As System.EventArgs) Handles btnLoadAllTemplateThumbs.Click
        ' MsgBox returns a MsgBoxResult, whose No value (7) equals DialogResult.No, so the
        ' comparison works.
        Dim xResult As DialogResult = MsgBox("This will load all the template thumbnails." & vbLf & "It might take a couple of minutes." & vbLf & vbLf & "Do you wish to proceed ?", MsgBoxStyle.YesNo, "Load all Template Thumbnails")
        If xResult = DialogResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        ' Controls stay disabled during the long loop because DoEvents keeps processing user
        ' input.
        EnableControls(False)

        Dim objTemplates As New cTemplates
        Dim xTemplates() As DalriRaWS.TemplateType

        xTemplates = objTemplates.GetAllTemplates()

        Dim xCnt As Integer = 0
        For xCnt = 0 To xTemplates.GetUpperBound(0) - 1
            ' Passing True re-downloads every remote-backed thumbnail; each call also replaces the
            ' shown picture and label, so the last template loaded stays on screen.
            LoadTemplate(xTemplates(xCnt).PicFilename, xTemplates(xCnt).TemplateFilename, True)
            Application.DoEvents()
        Next

        Me.Cursor = Cursors.Default
        EnableControls(True)
        MsgBox("Update Completed")
    End Sub
End Class
