''' <summary>
''' A form for editing HTML templates that are loaded from disk or from the Templates table, then
''' saved back with a JPEG thumbnail. Each template is held twice: html1 keeps the raw markup with
''' its placeholders, and HtmlEditor shows a preview copy in which {MAIN_IMAGE_FILENAME} points at a
''' sample image. currentTemplateId chooses how the template is saved: 0 asks for a name and inserts
''' a new row, and any other value updates that row. Both save paths call RenderNewImage first, so
''' PictureBox1 holds a fresh thumbnail before SaveThumbnail writes it under TemplatesDir\My
''' Templates. The form also lists uploaded user images and shows the remote filename of the one
''' selected.
''' </summary>
Public Class frmTemplateEditor
    ''' <summary>
    ''' Raw markup of the last template read from disk.
    ''' </summary>
    Dim ChosenTemplate As String = ""
    ''' <summary>
    ''' Zero means the template has no database row yet; other values are templateId keys, which
    ''' this form reads and assigns only at 100000 or above.
    ''' </summary>
    Dim currentTemplateId As Integer = 0
    ''' <summary>
    ''' Base name of the thumbnail file, taken either from the clicked menu item's text or from the
    ''' save dialog.
    ''' </summary>
    Dim templateFilename As String = ""

    ''' <summary>
    ''' Shows the open dialog in the last remembered templates folder and loads the chosen file.
    ''' </summary>
    Private Sub SelectTemplate()
        Dim Filename As String = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "html files (*.html and *.htm)|*.html;*.htm|All files|*.*"
        Dim initialDir As String
        initialDir = My.Settings.InitialTemplatesDir
        ' The remembered folder may be missing, for example on first run or after it was deleted,
        ' so the dialog falls back to the drive root.
        If Not System.IO.Directory.Exists(initialDir) Then initialDir = "c:\"
        OpenFileDialog1.InitialDirectory = initialDir
        OpenFileDialog1.ShowDialog()
        Filename = OpenFileDialog1.FileName
        ' A cancelled dialog leaves FileName empty, and then nothing is loaded.
        If Not Filename = "" Then
            If IO.File.Exists(Filename) Then
                ReadInFile(Filename)
                ' A file from disk is a new template, so the next save inserts a row of its own.
                currentTemplateId = 0
                ' Keeps everything before the last separator: for "C:\t\a.html", InStrRev gives 5,
                ' so Mid takes 4 characters and stores "C:\t".
                My.Settings.InitialTemplatesDir = Mid(Filename, 1, InStrRev(Filename, IO.Path.DirectorySeparatorChar) - 1)
                My.Settings.Save()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads the whole file through FileAccess and closes it before filling both views.
    ''' </summary>
    Private Sub ReadInFile(ByVal filename As String)
        'read in the template
        Dim htmlString As String = ""
        Dim objFileA As FileAccess = New FileAccess
        objFileA.OpenFileRead(filename)
        htmlString = objFileA.ReadToEnd
        ChosenTemplate = htmlString
        objFileA.CloseReadFile()
        ' html1 gets the text before the Replace, so its stored markup keeps the placeholder and
        ' only the preview shows the sample image.
        html1.InnerHtml = htmlString
        htmlString = Replace(htmlString, "{MAIN_IMAGE_FILENAME}", "http://www.template-images.example/images/boxes.png")
        HtmlEditor.InnerHtml = htmlString

    End Sub

    Private Sub StatusStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    Private Sub OpenTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenTemplateToolStripMenuItem.Click
        SelectTemplate()
        If Not HtmlEditor.InnerHtml = "" Then


        End If

    End Sub


    Private Sub html1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles html1.Load

    End Sub

    Private Sub html1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles html1.MouseClick
        If e.Button = MouseButtons.Left Then
        End If

    End Sub
    ''' <summary>
    ''' Fills the context menu from cTemplatesSetText with the braces stripped, so a placeholder
    ''' such as "{X}" appears as "X"; the loop stops at UBound - 1, so the array's last element gets
    ''' no item.
    ''' </summary>
    Private Sub InitializeContextMenu()
        Dim cts As New cTemplatesSetText
        For i = 0 To UBound(cts.SetTextArray) - 1
            Dim s As String = ""
            s = Replace(cts.SetTextArray(i), "{", "")
            s = Replace(s, "}", "")
            cmnuSetText.Items.Add(s)

        Next
    End Sub

    ''' <summary>
    ''' Maps the clicked text back to an enum member by adding "s_", so "X" must exist as s_X;
    ''' Enum.Parse throws ArgumentException when no member matches.
    ''' </summary>
    Private Sub cmnuSetText_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmnuSetText.ItemClicked
        Dim s As String = e.ClickedItem.Text
        Dim SetText As New cSetText
        Dim t As cSetText.SetTextType
        s = "s_" & s
        t = [Enum].Parse(GetType(cSetText.SetTextType), s)

        cmnuSetText.Close()

    End Sub

    ''' <summary>
    ''' Asks for an image, remembers its folder, uploads it for the current user, then reloads the
    ''' uploaded-images list.
    ''' </summary>
    Private Sub UploadImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadImageToolStripMenuItem.Click
        Dim Filename As String = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "JPEG Images|*.jpg|All files|*.*"
        Dim initialDir As String
        initialDir = My.Settings.InitialImagesDir
        If Not System.IO.Directory.Exists(initialDir) Then initialDir = "c:\"
        OpenFileDialog1.InitialDirectory = initialDir
        OpenFileDialog1.ShowDialog()
        Filename = OpenFileDialog1.FileName
        If Not Filename = "" Then
            If IO.File.Exists(Filename) Then
                My.Settings.InitialImagesDir = Mid(Filename, 1, InStrRev(Filename, IO.Path.DirectorySeparatorChar) - 1)
                My.Settings.Save()
            End If
            'open the image
            'upload the image
            cUploadImage.UploadImage(Filename, [Global].CurrentUserName)
            loadUploadedFilesCombo()
        End If

    End Sub
    ''' <summary>
    ''' sender is a menu item built in the MouseEnter handler; its Tag holds the templateId and its
    ''' Text the thumbnail base name, both read late-bound.
    ''' </summary>
    Private Sub ExistingTemplateClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsi.Click
        templateFilename = sender.text
        Dim cTemps As New cTemplates
        Dim s As String
        s = cTemplates.GetTemplateString(sender.tag)
        html1.InnerHtml = s
        s = Replace(s, "{MAIN_IMAGE_FILENAME}", "http://www.template-images.example/images/boxes.png")
        HtmlEditor.InnerHtml = s
        ' A non-zero id sends the next save down the update branch, which reuses templateFilename
        ' for the thumbnail path.
        currentTemplateId = sender.tag
    End Sub
    ''' <summary>
    ''' Reassigned on every pass of the menu-building loop, so it ends up referring to the last item
    ''' added.
    ''' </summary>
    Friend WithEvents tsi As ToolStripMenuItem
    ''' <summary>
    ''' Rebuilds the drop-down on each mouse entry so it reflects the current rows in the
    ''' user-template id range.
    ''' </summary>
    Private Sub EditExistingTemplateToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditExistingTemplateToolStripMenuItem.MouseEnter

        EditExistingTemplateToolStripMenuItem.DropDown.Items.Clear()
        Dim sql As String = "select * from templates where templateId >= 100000"
        Dim Records As New ADODB.Recordset
        Records.ActiveConnection = [Global].cnn
        Records.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Records.Open(sql)
        Dim current As Integer = 0
        Do Until Records.EOF
            Dim s As String = Records.Fields("picFilename").Value.ToString
            ' Derives the label from PicFilename: "/My Templates/Red box.jpg" becomes "Red
            ' box.jpg" here and "Red box" on the next line; a name with no dot gives Mid a length
            ' of -1, which throws.
            s = Mid(s, InStrRev(s, "/") + 1)
            s = Mid(s, 1, InStr(s, ".") - 1)
            tsi = New ToolStripMenuItem
            tsi.Text = s
            tsi.Tag = Records.Fields("templateId").Value

            AddHandler tsi.Click, AddressOf ExistingTemplateClick
            EditExistingTemplateToolStripMenuItem.DropDown.Items.Add(tsi)

            Records.MoveNext()
        Loop
        Records.Close()



    End Sub

    ''' <summary>
    ''' Both branches render the thumbnail before anything is written.
    ''' </summary>
    Private Sub SaveTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveTemplateToolStripMenuItem.Click
        If currentTemplateId = 0 Then
            Dim frm As New frmTemplateEditorDialog
            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim s As String = frm.templateName
                templateFilename = s
                RenderNewImage()
                SaveTemplate(s)
            End If
            frm = Nothing
        Else
            RenderNewImage()
            ' The path must match the name used when the row was inserted, otherwise a second JPEG
            ' is written.
            Dim thumbFilename As String = [Global].TemplatesDir & "\My Templates\" & templateFilename & ".jpg"
            SaveThumbnail(thumbFilename)

            Dim db As New cDatabase
            Dim rows As Integer

            db.UpdateInit()

            db.UpdateAdd("TemplateString", html1.InnerHtml)
            ' Success is exactly one affected row for that templateId.
            rows = db.UpdateWrite("Templates", "templateId=" & currentTemplateId).RecordsAffected
            If rows = 1 Then

                MsgBox("Template Saved")
            Else
                MsgBox("Template NOT Saved")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes any existing file, then writes PictureBox1's image as JPEG; RenderNewImage must have
    ''' run first, or Image is Nothing.
    ''' </summary>
    Private Sub SaveThumbnail(ByVal ThumbFilename As String)

        If IO.File.Exists(ThumbFilename) Then
            Kill(ThumbFilename)
        End If
        PictureBox1.Image.Save(ThumbFilename, Imaging.ImageFormat.Jpeg)

    End Sub
    ''' <summary>
    ''' Saves the thumbnail, works out the next free id, makes sure the My Templates category row
    ''' exists, then inserts the template row.
    ''' </summary>
    Private Sub SaveTemplate(ByVal TemplateFilename As String)

        If Not IO.Directory.Exists([Global].TemplatesDir) Then MkDir([Global].TemplatesDir)

        If Not IO.Directory.Exists([Global].TemplatesDir & "\My Templates") Then MkDir([Global].TemplatesDir & "\My Templates")

        Dim thumbFilename As String = [Global].TemplatesDir & "\My Templates\" & TemplateFilename & ".jpg"
        SaveThumbnail(thumbFilename)

        thumbFilename = "file://" & thumbFilename 'for local

        'open the template recored set

        Dim records2 As New ADODB.Recordset
        records2.ActiveConnection = [Global].cnn
        records2.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        ' Sorting by TemplateId in descending order makes the first row the current maximum.
        Dim sql2 As String = "Select * from Templates order by TemplateId desc"
        records2.Open(sql2)
        Dim maxTemplateId As Long = 0
        Dim newTemplateId As Long = 0
        If Not records2.EOF = True Then maxTemplateId = records2.Fields("TemplateId").Value
        records2.Close()

        ' Keeps user templates at 100000 or above: a maximum of 100004 gives 100005, while a
        ' maximum of 57 or an empty table gives 100000.
        If maxTemplateId >= 100000 Then
            newTemplateId = maxTemplateId + 1
        Else
            newTemplateId = 100000
        End If

        Dim db As New cDatabase
        'updates the template category table
        db.UpdateInit()
        db.UpdateAdd("CatId", 100000)
        db.UpdateAdd("CategoryName", "My Templates")
        db.UpdateAdd("Parked", False)
        db.UpdateAdd("LanguageId", 0)
        db.UpdateAdd("CategoryId", 1)

        Dim result As cDatabase.ResultType
        ' Creates or updates the single category row with CatId 100000; on failure the method
        ' returns before any template row is written.
        result = db.UpdateOrCreateWrite("TemplateCategories", " CatId=100000")
        If result.RecordsAffected = 1 Then
        Else
            MsgBox("Could not create category")
            Exit Sub
        End If

        'update the templates table
        db.UpdateInit()
        db.UpdateAdd("TemplateId", newTemplateId)
        db.UpdateAdd("Downloads", 0)
        db.UpdateAdd("PicFilename", "/My Templates/" & TemplateFilename & ".jpg")
        db.UpdateAdd("TemplateFilename", thumbFilename)
        db.UpdateAdd("CatId", 100000)
        db.UpdateAdd("Version", 0)
        db.UpdateAdd("Author", [Global].CurrentUserName)
        db.UpdateAdd("SeasonId", 0)
        db.UpdateAdd("CreationDate", Now.ToString)
        db.UpdateAdd("Rating", 0)
        db.UpdateAdd("Parked", False)
        db.UpdateAdd("LanguageId", 0)
        db.UpdateAdd("TemplateString", html1.InnerHtml)
        db.UpdateAdd("Keywords", "")
        db.UpdateAdd("ListCount", 0)
        result = db.CreateWrite("Templates", "")
        If result.RecordsAffected = 1 Then
            ' Storing the new id makes later saves update this row instead of inserting another.
            currentTemplateId = newTemplateId
            MsgBox("Template Added")
        Else

        End If

    End Sub
    ''' <summary>
    ''' Draws HtmlEditor at 1024x2000 into an ARGB bitmap, then scales it with LoadResizedImages,
    ''' passing 400 and 1172.
    ''' </summary>
    Private Sub RenderNewImage()
        Dim Height As Integer = 2000
        Dim b As New Bitmap(1024, Height, Imaging.PixelFormat.Format32bppArgb)
        b.SetResolution(96, 96)
        ' Hidden first so that the toolbar does not appear in the captured image.
        HtmlEditor.ToolbarVisible = False

        HtmlEditor.Width = 1024
        HtmlEditor.Height = Height
        HtmlEditor.DrawToBitmap(b, New Rectangle(0, 0, 1024, Height))
        Dim lrie As New LoadResizedImages
        Dim thumbnail As Image

        thumbnail = lrie.LoadThumbImagesBMInput(b, 400, 1172)

        Dim oldImage As Image = PictureBox1.Image
        ' Cloning lets the thumbnail be disposed below while the PictureBox keeps a valid image;
        ' the old image is disposed only after it has been replaced.
        PictureBox1.Image = thumbnail.Clone
        If oldImage IsNot Nothing Then oldImage.Dispose()
        b.Dispose()
        thumbnail.Dispose()
    End Sub

    ''' <summary>
    ''' Resets the id so the next save inserts a row; only html1 is cleared.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        currentTemplateId = 0
        html1.InnerHtml = ""

    End Sub
    ''' <summary>
    ''' Lists every userimages row as a ComboListBox holding the name and the id; selecting index 0
    ''' raises SelectedIndexChanged, which fills lblFilename.
    ''' </summary>
    Private Sub loadUploadedFilesCombo()
        cboUploadedFiles.Items.Clear()
        Dim rsImages As New ADODB.Recordset
        rsImages.ActiveConnection = [Global].cnn
        rsImages.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Dim SQL As String = "Select * from userimages"

        rsImages.Open(SQL)
        Do Until rsImages.EOF
            cboUploadedFiles.Items.Add(New ComboListBox(rsImages.Fields("nvImageName").Value.ToString, rsImages.Fields("intUserImageId").Value))
            rsImages.MoveNext()
        Loop
        rsImages.Close()
        If cboUploadedFiles.Items.Count > 0 Then
            cboUploadedFiles.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Reads the id kept in the selected ComboListBox and shows that row's remote filename; the
    ''' Fields read expects the row to exist.
    ''' </summary>
    Private Sub cboUploadedFiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUploadedFiles.SelectedIndexChanged
        Dim Id As Integer = cboUploadedFiles.SelectedItem.itemdata
        Dim rsImages As New ADODB.Recordset
        rsImages.ActiveConnection = [Global].cnn
        rsImages.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Dim SQL As String = "Select * from userimages where intUserImageId=" & Id

        rsImages.Open(SQL)

        lblFilename.Text = rsImages.Fields("nvRemoteFilename").Value.ToString

        rsImages.Close()
    End Sub


    Private Sub frmTemplateEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadUploadedFilesCombo()
    End Sub
    ''' <summary>
    ''' Checks html1 rather than the preview for required placeholders; a missing {MP_TEXT} is
    ''' reported alone and ends the check, while the other gaps are collected into one warning.
    ''' </summary>
    Private Sub verifyTemplate()
        Dim HTML1Str As String = html1.InnerHtml
        Dim myStr As String = ""


        If InStr(HTML1Str, "{MP_TEXT}") = 0 Then
            ' Each message line ends with LF followed by CR.
            myStr = myStr & "No {MP_TEXT}" & Chr(10) & Chr(13)
            MsgBox(myStr)
            Exit Sub
        End If


        If InStr(HTML1Str, "{AUCTION_TITLE}") = 0 Then
            myStr = myStr & "No {AUCTION_TITLE}" & Chr(10) & Chr(13)
        End If


        If InStr(HTML1Str, "{MAIN_DESCRIPTION}") = 0 Then
            myStr = myStr & "No {MAIN_DESCRIPTION}" & Chr(10) & Chr(13)
        End If

        If InStr(HTML1Str, "{IMAGE_GALLERY}") = 0 Then
            myStr = myStr & "No {IMAGE_GALLERY}" & Chr(10) & Chr(13)
        End If

        If InStr(HTML1Str, "{PAYMENT_POLICY}") = 0 Then
            myStr = myStr & "No {PAYMENT_POLICY}" & Chr(10) & Chr(13)
        End If

        If InStr(HTML1Str, "{RETURNS_POLICY}") = 0 Then
            myStr = myStr & "No {RETURNS_POLICY}" & Chr(10) & Chr(13)
        End If


        If myStr.Length = 0 Then
            MsgBox("No Warnings")
        Else
            MsgBox(myStr, , "Warning")
        End If

    End Sub

    Private Sub VerifyTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerifyTemplateToolStripMenuItem.Click
        verifyTemplate()
    End Sub

    ''' <summary>
    ''' Replaces html1's markup with the textbox contents as a whole; HtmlEditor is not updated
    ''' here.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        html1.InnerHtml = txtHTML.Text
    End Sub
End Class
