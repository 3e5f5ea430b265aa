' Lets a user pick an HTML template file, preview it, render a thumbnail from the preview and
' store both the template and the thumbnail. Choosing a file loads its raw text into
' ChosenTemplate and HtmlEditorControl1. A copy with the placeholder replaced goes into
' HtmlEditor, which the Create Thumb button draws into a bitmap, scales and shows in PictureBox1.
' Saving needs a name and a thumbnail, and writes the JPEG under TemplatesDir\My Templates. It
' then makes sure category 100000 is written and inserts a Templates row with the next id. Buttons
' and the step-3 panel unlock in that order so each step has its input.
Option Explicit On

Imports Microsoft.ConsultingServices.HtmlEditor
Imports System.IO

Public Class frmTemplatesAdmin

    ''' <summary>
    ''' Holds the unmodified HTML of the last chosen file; SaveTemplate stores this, so the saved
    ''' record keeps the {MAIN_IMAGE_FILENAME} placeholder.
    ''' </summary>
    Private ChosenTemplate As String = ""

    ''' <summary>
    ''' Start state: no thumbnail can be made and step 3 stays locked until a template is loaded and
    ''' rendered.
    ''' </summary>
    Private Sub InitializeButtons()
        btnCreateThumb.Enabled = False
        pnlStep3.Enabled = False
    End Sub

    Private Sub frmTemplatesAdmin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call cSkinForm.SkinForm(Me)
        InitializeButtons()
        ChosenTemplate = ""
    End Sub

    Private Sub SelectTemplate()
        Dim Filename As String = ""

        ' Clearing FileName first means a cancelled dialog leaves it empty, so the Filename <> ""
        ' check below skips loading.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "html files (*.html and *.htm)|*.html;*.htm|All files|*.*"

        'Retrieve initial directory from settings, to make things easier
        Dim InitDir As String = My.Settings.InitialTemplatesDir
        ' Falls back to the C drive root when the saved directory no longer exists.
        If IO.Directory.Exists(InitDir) = False Then InitDir = "c:\"

        OpenFileDialog1.InitialDirectory = InitDir
        OpenFileDialog1.ShowDialog()
        Filename = OpenFileDialog1.FileName

        If Filename <> "" Then
            If System.IO.File.Exists(Filename) Then
                ' A new template makes the old thumbnail stale: step 3 is locked and the old image
                ' is detached before being disposed, so the picture box never holds a disposed
                ' image.
                pnlStep3.Enabled = False
                Dim oldThumb As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Nothing
                If oldThumb IsNot Nothing Then oldThumb.Dispose()
                ReadInFile(Filename)

                ''''' Save the directory that the file was opened app for user's convenience
                My.Settings.InitialTemplatesDir = Mid(Filename, 1, InStrRev(Filename, IO.Path.DirectorySeparatorChar) - 1)
                ' The directory kept above is cut at the last separator: for C:\web\a.html that
                ' separator is at position 7, so Mid takes 6 characters, C:\web, and saving
                ' persists it for the next dialog.
                My.Settings.Save()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the whole file and feeds three places: ChosenTemplate and HtmlEditorControl1 get the
    ''' raw text, while HtmlEditor, which RenderNewImage draws, gets a copy with
    ''' {MAIN_IMAGE_FILENAME} replaced by an image URL so the thumbnail shows a picture.
    ''' </summary>
    Private Sub ReadInFile(ByVal filename As String)
        Dim f As New FileAccess
        Dim Line As String = ""

        f.OpenFileRead(filename)
        Line = f.ReadToEnd()

        ChosenTemplate = Line
        f.CloseReadFile()
        HtmlEditorControl1.InnerHtml = Line
        Line = Replace(Line, "{MAIN_IMAGE_FILENAME}", "http://www.listings.example/images/boxes.png")

        HtmlEditor.InnerHtml = Line
    End Sub

    ''' <summary>
    ''' Menu path that stores whatever HTML is in HtmlEditorControl1, with no thumbnail and an empty
    ''' TemplateFilename; its id and category steps match SaveTemplate.
    ''' </summary>
    Private Sub AddTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTemplateToolStripMenuItem.Click
        'Add template into database
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        ' Look for the largest templateid in the database, or use 100000.
        Dim sql As String = "Select * from Templates order by TemplateId desc"
        ' Sorting descending puts the largest TemplateId in the first row, so only that row is
        ' read.
        rs.Open(sql)


        Dim BiggestTemplateId As Long = 0
        Dim NewTemplateId As Long = 0

        If Not rs.EOF Then
            BiggestTemplateId = CLng(rs.Fields("TemplateId").Value)
        End If
        rs.Close()

        ' Ids at or above 100000 continue from the maximum, e.g. 100004 gives 100005; an empty
        ' table or only smaller ids gives 100000.
        If BiggestTemplateId >= 100000 Then
            NewTemplateId = BiggestTemplateId + 1
        Else
            ' Start at 100000
            NewTemplateId = 100000
        End If

        ' First add a new category
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("CatId", 100000)
        db.UpdateAdd("CategoryName", "My Templates")
        db.UpdateAdd("Parked", False)
        db.UpdateAdd("LanguageId", 0)
        db.UpdateAdd("CategoryId", 1)
        Dim rt As cDatabase.ResultType
        ' The category row is written before the template, and anything other than exactly one
        ' affected record stops here, so no template is inserted without its category.
        rt = db.UpdateOrCreateWrite("TemplateCategories", " CatId=100000")

        If rt.RecordsAffected <> 1 Then
            MsgBox("Could not create category")
            Exit Sub
        End If

        ' Now the template.
        db.UpdateInit()
        db.UpdateAdd("TemplateId", NewTemplateId)
        db.UpdateAdd("Downloads", 0)
        db.UpdateAdd("PicFilename", "/My Templates/")
        db.UpdateAdd("TemplateFilename", "")
        db.UpdateAdd("CatId", 100000)
        db.UpdateAdd("Version", 0)
        db.UpdateAdd("Author", "XYZ")
        db.UpdateAdd("SeasonId", 0)
        db.UpdateAdd("CreationDate", Now.ToString)
        db.UpdateAdd("Rating", 0)
        db.UpdateAdd("Parked", False)
        db.UpdateAdd("LanguageId", 0)
        db.UpdateAdd("TemplateString", HtmlEditorControl1.InnerHtml)
        db.UpdateAdd("Keywords", "")
        db.UpdateAdd("ListCount", 0)

        ' The success message appears only when exactly one record is affected; any other count
        ' ends silently.
        rt = db.CreateWrite("Templates", "")
        If rt.RecordsAffected = 1 Then

            MsgBox("Template Added")

        End If

    End Sub

    ''' <summary>
    ''' Requires PictureBox1.Image to be set, which btnSaveTemplate_Click checks; an existing file
    ''' is deleted first so Save writes a fresh JPEG.
    ''' </summary>
    Private Sub SaveThumbnail(ByVal ThumbFilename As String)
        ' Saves  the thumbnail to the filename with JPG format, overwriting any previous file first
        If System.IO.File.Exists(ThumbFilename) Then Kill(ThumbFilename)
        PictureBox1.Image.Save(ThumbFilename, System.Drawing.Imaging.ImageFormat.Jpeg)
    End Sub

    ''' <summary>
    ''' Both directories are created on demand, and the thumbnail is written before any database
    ''' step, so it stays on disk if the category write fails.
    ''' </summary>
    Private Sub SaveTemplate(ByVal TemplateFilename As String)

        If Not System.IO.Directory.Exists(TemplatesDir) Then
            ' Need to make the directory
            MkDir(TemplatesDir)
        End If

        ' Check for and create customer templates directory
        If Not System.IO.Directory.Exists(TemplatesDir & "\My Templates") Then MkDir(TemplatesDir & "\My Templates")

        Dim ThumbFilename As String = TemplatesDir & "\My Templates\" & TemplateFilename & ".jpg"
        SaveThumbnail(ThumbFilename)
        ThumbFilename = "file://" & ThumbFilename

        ' Add template into database
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        ' Look for the largest templateid in the database, or use 100000.
        Dim sql As String = "Select * from Templates order by TemplateId desc"
        rs.Open(sql)


        Dim BiggestTemplateId As Long = 0
        Dim NewTemplateId As Long = 0

        If Not rs.EOF Then
            BiggestTemplateId = CLng(rs.Fields("TemplateId").Value)
        End If
        rs.Close()

        If BiggestTemplateId >= 100000 Then
            NewTemplateId = BiggestTemplateId + 1
        Else
            ' Start at 100000
            NewTemplateId = 100000
        End If

        ' First add a new category
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("CatId", 100000)
        db.UpdateAdd("CategoryName", "My Templates")
        db.UpdateAdd("Parked", False)
        db.UpdateAdd("LanguageId", 0)
        db.UpdateAdd("CategoryId", 1)
        Dim rt As cDatabase.ResultType
        rt = db.UpdateOrCreateWrite("TemplateCategories", " CatId=100000")

        If rt.RecordsAffected <> 1 Then
            MsgBox("Could not create category")
            Exit Sub
        End If

        ' Now the template.
        db.UpdateInit()
        db.UpdateAdd("TemplateId", NewTemplateId)
        db.UpdateAdd("Downloads", 0)
        db.UpdateAdd("PicFilename", "/My Templates/" & TemplateFilename & ".jpg")
        db.UpdateAdd("TemplateFilename", ThumbFilename)
        db.UpdateAdd("CatId", 100000)
        db.UpdateAdd("Version", 0)
        db.UpdateAdd("Author", "XYZ")
        db.UpdateAdd("SeasonId", 0)
        db.UpdateAdd("CreationDate", Now.ToString)
        db.UpdateAdd("Rating", 0)
        db.UpdateAdd("Parked", False)
        db.UpdateAdd("LanguageId", 0)
        ' Stores the raw file text, not the edited contents of either editor.
        db.UpdateAdd("TemplateString", ChosenTemplate)
        db.UpdateAdd("Keywords", "")
        db.UpdateAdd("ListCount", 0)

        rt = db.CreateWrite("Templates", "")
        If rt.RecordsAffected = 1 Then

            MsgBox("Template Added")

        End If

    End Sub

    ''' <summary>
    ''' Hides the toolbar and sizes HtmlEditor to 1024 by 2000 so DrawToBitmap captures that whole
    ''' area into the 32bpp bitmap, which LoadThumbImagesBMInput then turns into a smaller image
    ''' using 400 and 1172.
    ''' </summary>
    Private Sub RenderNewImage()
        Dim TemplateSize As Integer = 2000

        Dim newbm As New Bitmap(1024, TemplateSize, Imaging.PixelFormat.Format32bppArgb)

        HtmlEditor.ToolbarVisible = False
        HtmlEditor.Width = 1024
        HtmlEditor.Height = TemplateSize

        HtmlEditor.DrawToBitmap(newbm, New System.Drawing.Rectangle(0, 0, 1024, TemplateSize))

        Dim rsi As New LoadResizedImages
        Dim bmnew As Drawing.Image = rsi.LoadThumbImagesBMInput(newbm, 400, 1172)

        Dim oldImage As Drawing.Image = PictureBox1.Image
        ' The clone gives the picture box its own copy so both working bitmaps can be disposed
        ' right after; the previous image is disposed only once replaced.
        PictureBox1.Image = bmnew.Clone()
        If oldImage IsNot Nothing Then oldImage.Dispose()

        newbm.Dispose()
        bmnew.Dispose()

    End Sub

    Private Sub btnCreateThumb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateThumb.Click
        RenderNewImage()
        ' Step 3 unlocks only after a thumbnail exists.
        pnlStep3.Enabled = True
    End Sub

    Private Sub btnChooseTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChooseTemplate.Click
        ' If the dialog is cancelled, HtmlEditor keeps its earlier content, so the check below
        ' still enables the button for a previously loaded template.
        SelectTemplate()

        'Enable the Create Picture button if template has been chosen
        If HtmlEditor.InnerHtml <> "" Then btnCreateThumb.Enabled = True
    End Sub

    Private Sub btnSaveTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTemplate.Click
        ' Both checks must pass before SaveTemplate, which needs the name for the file and a
        ' non-null image for SaveThumbnail.
        If txtTemplateName.Text = "" Then
            MsgBox("Please enter a template name")
            txtTemplateName.Focus()
            Exit Sub
        End If
        If PictureBox1.Image Is Nothing Then
            MsgBox("Please create a thumbnail")
            btnCreateThumb.Focus()
            Exit Sub
        End If
        SaveTemplate(txtTemplateName.Text)
    End Sub
End Class
