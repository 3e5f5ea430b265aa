''' <summary>
''' A dialog for browsing design templates by category, previewing a template's generated HTML and
''' caching each template's thumbnail on local disk. On load, LoadTreeview builds a two-level tree
''' from cTemplates. Selecting a node fills the flow panel with ctlTemplateItem controls, whose
''' Templateitemclick2 event routes to ClickHandler. ClickHandler builds the preview HTML through
''' CreateViewFromDB, records LastTemplate and shows the thumbnail through LoadPicSelected and
''' LoadTemplate. The field htmlstring is shared by the TemplateText setter, CreateViewFromDB and
''' the preview tab, and bStartup keeps AfterSelect from acting while the form is still loading.
''' </summary>
Public Class frmTemplateChooser
    Private Enum NodeType
        Category = 0
        Template = 1
    End Enum
    ''' <summary>
    ''' Set by the caller before the dialog is shown; it is passed to CreateViewFromDB to decide
    ''' between the multi-item and the multi-picture layout.
    ''' </summary>
    Public TemplateItemTitles As cTemplates.TemplateItemType
    Property TemplateText() As String
        Get
            Return m_templatetext
        End Get
        Set(ByVal Value As String)
            ' Setting the text also seeds htmlstring, so the preview tab shows the supplied text
            ' until a template is clicked.
            m_templatetext = Value
            htmlstring = m_templatetext
        End Set
    End Property
    Private m_templatetext As String
    Private htmlstring As String = ""
    Private PreviousNodeIndex As Integer
    ''' <summary>
    ''' True only while the form's Load handler runs, so the first node selected there does not fill
    ''' the panel or build a preview.
    ''' </summary>
    Private bStartup As Boolean
    Private Sub LoadTreeview()
        Dim g As New cTemplates
        Dim catlist() As DalriRaWS.CategoryType
        Dim newnode As TreeNode
        Dim g2 As cTemplates
        Dim templist() As DalriRaWS.TemplateType
        Dim picfile As String
        catlist = g.GetCategories
        If Not catlist Is Nothing Then
            For i As Integer = 0 To catlist.GetUpperBound(0) - 1
                newnode = New TreeNode
                ' Category nodes carry the String "0" in Tag, while template nodes carry their
                ' category id as an Integer; AfterSelect tells the two kinds apart by this value.
                newnode.Tag = CInt(NodeType.Category).ToString
                ' Node names hold the numeric ids, which are parsed back with CLng when a node is
                ' selected.
                newnode.Name = catlist(i).CatId.ToString
                newnode.Text = catlist(i).CategoryName
                newnode.ImageIndex = 0
                newnode.SelectedImageIndex = 1
                tvCategories.Nodes.Add(newnode)

                'treenode for templates
                g2 = New cTemplates
                templist = g2.GetTemplatesForCategory(catlist(i).CatId)
                If UBound(templist) > 0 Then
                    For m As Integer = 0 To UBound(templist) - 1
                        ' Templates with no picture file name get no tree node.
                        If templist(m).PicFilename <> "" Then
                            picfile = templist(m).PicFilename
                            picfile = Mid(picfile, InStrRev(picfile, "/") + 1)
                            ' The node text is the picture's bare name, for example "Cat/Blue.jpg"
                            ' becomes "Blue.jpg" after the last slash and then "Blue" before the
                            ' first dot.
                            picfile = Mid(picfile, 1, InStr(picfile, ".") - 1)
                            newnode = New TreeNode
                            newnode.Tag = CInt(catlist(i).CatId.ToString)
                            newnode.Name = templist(m).TemplateId.ToString
                            newnode.Text = picfile
                            newnode.ImageIndex = 2
                            newnode.SelectedImageIndex = 3
                            ' This relies on the category node for catlist(i) being root node i,
                            ' which holds when the tree starts with no root nodes.
                            tvCategories.Nodes(i).Nodes.Add(newnode)
                        End If
                    Next
                End If
            Next
        End If
    End Sub
    Private Sub LoadTemplate(ByVal TemplateFilename As String, ByVal RemoteFilename As String, Optional ByVal DeletePrevious As Boolean = False)
        Dim templatepath As String = ""
        Dim templatepicfilename As String
        Dim filename2 As String
        Dim localdir As String
        Dim localdirsub As String
        Dim filename As String
        Dim ex As Exception
        Try
            ' A relative web path such as "Cat/Sub/Blue.jpg" becomes a local path under
            ' TemplatesDir with backslashes, and it is checked before any folder is created or
            ' file touched.
            TemplateFilename = (TemplatesDir & Replace(TemplateFilename, "/", "\"))
            If Not IsInsideTemplatesDir(TemplateFilename) Then
                Exit Sub
            End If
            templatepicfilename = Mid(TemplateFilename, InStrRev(TemplateFilename, "\") + 1)
            templatepicfilename = Replace(templatepicfilename, ".jpg", "")
            lblSelectedTemplate.Text = templatepicfilename

            templatepath = TemplateFilename

            ' For "...\Templates\Cat\Sub\Blue.jpg", filename2 is "Cat\Sub\Blue.jpg", localdirsub
            ' is "Cat\Sub" and localdir is "Cat", so the parent folder is created before the
            ' subfolder.
            filename2 = Mid(templatepath, InStr(templatepath, "Templates\") + "Templates\".Length)
            localdirsub = Mid(filename2, 1, InStrRev(filename2, "\") - 1)

            If InStr(localdirsub, "\") > 0 Then
                localdir = Mid(localdirsub, 1, InStr(localdirsub, "\") - 1)
                CheckCreateDir(TemplatesDir & "\" & localdir)
            End If
            CheckCreateDir(TemplatesDir & "\" & localdirsub)

            filename = templatepath

            ' A forced refresh deletes the cached file only when the remote name is an http
            ' address, so the branch below downloads it again; a failed delete is ignored.
            If DeletePrevious = True Then
                If InStr(RemoteFilename, "http:") > 0 Then
                    Try
                        Kill(filename)
                        Application.DoEvents()
                    Catch ex
                    End Try
                End If
            End If

            ' Image.FromFile keeps the file locked until the image is disposed, so the shown
            ' thumbnail is a copy and the loaded file is released at once.
            Dim previousImage As Image = picSelectedTemplate.Image
            ' The box is cleared before the old image is disposed so it never paints a disposed
            ' image.
            picSelectedTemplate.Image = Nothing
            If previousImage IsNot Nothing Then previousImage.Dispose()
            If IO.File.Exists(filename) = True Then
                'load from local HD
                Using loadedImage As Image = Image.FromFile(filename)
                    picSelectedTemplate.Image = New Bitmap(loadedImage)
                End Using
            Else
                'download from web
                Dim picpath As String
                picpath = RemoteFilename
                ' With no remote name, a download address is composed from localdirsub (with a
                ' forward slash) and the file name.
                If picpath = "" Then
                    picpath = "http://templates.example/DalriRaTemplates/" & _
                                        localdirsub & "/" & Mid(templatepath, InStrRev(templatepath, "\") + 1)
                End If
                picSelectedTemplate.Image = ImageDownload(picpath)
                If picSelectedTemplate.Image IsNot Nothing Then
                    Try
                        ' The downloaded image is saved into the local cache, so the next call
                        ' finds it at the File.Exists check; a failed save is ignored.
                        picSelectedTemplate.Image.Save(filename)
                    Catch ex
                    End Try
                End If
            End If
        Catch ex
            ' Any failure shows its message in the label that normally holds the template name.
            lblSelectedTemplate.Text = ex.Message
        End Try
    End Sub
    Private Function IsInsideTemplatesDir(ByVal path As String) As Boolean
        ' GetFullPath resolves segments such as "..", and the trailing backslash keeps a sibling
        ' folder like "TemplatesX" from matching; with base "C:\T\", the path "C:\T\..\x.jpg"
        ' resolves to "C:\x.jpg" and is rejected.
        Dim basePath As String = IO.Path.GetFullPath(TemplatesDir & "\")
        If Not basePath.EndsWith("\") Then basePath &= "\"
        Return IO.Path.GetFullPath(path).StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
    End Function
    ''' <summary>
    ''' With no id passed, the selected node's Name is used as the template id; any error, such as
    ''' no selected node, is swallowed and leaves the picture as it was.
    ''' </summary>
    Private Sub LoadPicSelected(Optional ByVal TemplateId As Long = -1)
        Dim g As New cTemplates
        Dim ex As Exception
        Dim node As TreeNode
        Dim tmp As DalriRaWS.TemplateType
        node = tvCategories.SelectedNode
        Try
            If TemplateId > 0 Then
                tmp = g.GetTemplateDetails(TemplateId)
            Else
                tmp = g.GetTemplateDetails(CLng(node.Name))
            End If
            If tmp.PicFilename <> "" Then
                ' The picture path serves as the local relative path and the template file name as
                ' the remote address.
                LoadTemplate(tmp.PicFilename, tmp.TemplateFilename)
            End If
        Catch ex
        End Try

    End Sub
    Private Sub frmTemplateChooser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        bStartup = True
        flpTemplates.AutoScroll = True
        LoadTreeview()
        If tvCategories.Nodes.Count > 0 Then
            tvCategories.SelectedNode = tvCategories.Nodes(0)
            PreviousNodeIndex = 0
        End If
        bStartup = False
        ' LastTemplate is written by ClickHandler, so reopening the dialog shows the thumbnail of
        ' the template clicked last time.
        If LastTemplate.TemplateCategoryId <> 0 Then
            LoadPicSelected(LastTemplate.TemplateId)
        End If
    End Sub

    Private Sub tvCategories_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvCategories.AfterSelect
        If bStartup Then
            Exit Sub
        End If
        Dim selNode As TreeNode
        selNode = tvCategories.SelectedNode
        ' Template nodes store their category id in Tag, so a value above zero selects the
        ' single-template branch, while category nodes compare equal to "0".
        If selNode.Tag > 0 Then
            flpTemplates.Controls.Clear()
            Dim tvctl As New ctlTemplateItem

            Dim tmp As DalriRaWS.TemplateType
            Dim path As String = ""
            Dim g As New cTemplates
            tmp = g.GetTemplateDetails(CLng(selNode.Name))
            tvctl.RemoteFilename = tmp.TemplateFilename
            tvctl.TemplateFilename = tmp.PicFilename
            tvctl.TemplateId = tmp.TemplateId
            AddHandler tvctl.Templateitemclick2, AddressOf ClickHandler

            flpTemplates.Controls.Add(tvctl)
            ' The single item is treated as if it had been clicked, which builds htmlstring before
            ' it is shown in the browser.
            ClickHandler(tmp.TemplateId, tmp.CatId)
            Web1.ScriptErrorsSuppressed = True
            Web1.DocumentText = htmlstring
            LoadPicSelected(tmp.TemplateId)
        ElseIf selNode.Tag = CInt(NodeType.Category).ToString Then
            'category
            flpTemplates.Controls.Clear()
            Dim g As New cTemplates
            Dim templist() As DalriRaWS.TemplateType
            Dim i As Integer = 0
            ' Each template of the category gets its own item control tagged with the category id,
            ' so a later click reports both ids to ClickHandler.
            templist = g.GetTemplatesForCategory(CLng(selNode.Name))
            Dim tvctl As ctlTemplateItem
            Dim filename As String
            For i = 0 To templist.GetUpperBound(0) - 1
                tvctl = New ctlTemplateItem
                filename = ""
                tvctl.RemoteFilename = templist(i).TemplateFilename
                tvctl.TemplateFilename = templist(i).PicFilename
                tvctl.TemplateId = templist(i).TemplateId
                tvctl.CategoryId = CLng(selNode.Name)
                flpTemplates.Controls.Add(tvctl)
                AddHandler tvctl.Templateitemclick2, AddressOf ClickHandler
            Next

        End If
    End Sub
    Private Sub ClickHandler(ByVal Templateid As Long, ByVal CategoryId As Long)
        Cursor.Current = Cursors.WaitCursor
        Try
            ' MainTemplateId is set first because both LastTemplate and the thumbnail load read it
            ' afterwards.
            MainTemplateId = Templateid
            CreateViewFromDB(TemplateItemTitles, Templateid)
            Cursor.Current = Cursors.Default
            ' CreateViewFromDB swallows its own errors, so LastTemplate is updated even when the
            ' preview could not be built.
            LastTemplate.TemplateId = MainTemplateId
            LastTemplate.TemplateCategoryId = CategoryId
            LoadPicSelected(MainTemplateId)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub CreateViewFromDB(ByVal TemplateItemTitles As cTemplates.TemplateItemType, ByVal templateid As Long)
        Dim newtext As String
        Dim g As New cTemplates
        Dim templateorig As String
        Try
            templateorig = cTemplates.GetTemplateString(templateid)
            ' The listing type picks the builder: multiple items are merged with DescItems and
            ' anything else with SelectedPics, both applied to the raw template string.
            If TemplateItemTitles.ListingType = cTemplates.TemplateListingType.MultipleItems Then
                newtext = g.AddTemplateItemMultiItems(TemplateItemTitles, DescItems, templateorig, True, False)
            Else
                newtext = g.AddTemplateItemMultiPics(TemplateItemTitles, SelectedPics, templateorig, True, False)
            End If
            Application.DoEvents()
            ' htmlstring changes only when building succeeds; on an exception the previous preview
            ' stays in place.
            htmlstring = newtext
            Application.DoEvents()
            ' The one-second sleep blocks the UI thread after every template click.
            System.Threading.Thread.Sleep(1000)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub tabPreviewTemplate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabPreviewTemplate.Enter
        ' The preview is reloaded every time the tab is entered, so it always reflects the last
        ' built htmlstring.
        Web1.DocumentText = htmlstring
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    ''' <summary>
    ''' Used by the bulk thumbnail load to stop the user from changing the selection or closing the
    ''' dialog while downloads run.
    ''' </summary>
    Private Sub EnableControls(ByVal enable As Boolean)
        tvCategories.Enabled = enable
        btnCancel.Enabled = enable
        btnLoadAllTemplateThumbs.Enabled = enable
        btnOK.Enabled = enable
        tabsTemplates.Enabled = enable
    End Sub
    Private Sub btnLoadAllTemplateThumbs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadAllTemplateThumbs.Click
        Dim resp As DialogResult
        Dim g As cTemplates
        Dim templist() As DalriRaWS.TemplateType
        Dim i As Integer

        resp = MsgBox("This will load all the template thumbnails." & vbLf & _
               "It might take a couple of minutes." & vbLf & vbLf & _
               "Do you wish to proceed ?", MsgBoxStyle.YesNo, "Load all Template Thumbnails")
        If resp = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        EnableControls(False)
        g = New cTemplates
        templist = g.GetAllTemplates
        For i = 0 To templist.GetUpperBound(0) - 1
            ' DeletePrevious is True here, so every cached thumbnail with an http remote address
            ' is deleted and downloaded again, with DoEvents keeping the window painted between
            ' templates.
            LoadTemplate(templist(i).PicFilename, templist(i).TemplateFilename, True)
            Application.DoEvents()
        Next
        Me.Cursor = Cursors.Default
        EnableControls(True)
        MsgBox("Update Completed")
    End Sub
End Class
