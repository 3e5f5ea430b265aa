' Lets the user pick pictures from the top level of a folder, with the starting folder taken from
' the user's row in UserPreferences. The .jpg files are shown as thumbnails, fifteen per page. In
' single-select mode (OneSelect) a mouse press on a thumbnail records one picture. Otherwise the
' user fills up to 24 slot controls by clicking or dragging thumbnails into them. Load must run
' FormLoad (builds the grid and wires handlers) before SelectNewPics, which builds FileArray,
' counts pages and calls SetPage and ReloadImages. The file index of a thumbnail is always
' PageNumber * NumThumbs + thumbnail index, and OK sends the picks through ProcessFiles before
' raising PictureSelectOK.
Imports DalriRa.cAddItem

Public Class frmSelectPictures24
    Inherits System.Windows.Forms.Form
    Dim m_oneselect As Boolean
    Dim m_initialdir As String = "Desktop"
#Region "Variable Declarations"
    ''' <summary>
    ''' Slot controls are used 1-based, from 1 to numPics, and slot n keeps its details in
    ''' SelectedPics(n - 1).
    ''' </summary>
    Dim pics() As ctlSelectPicture
    ''' <summary>
    ''' Sized NumThumbs + 1, but FormLoad fills only elements 0 to 14.
    ''' </summary>
    Dim picimages() As ctlPicView
    ''' <summary>
    ''' Matches the 3 x 5 grid built in FormLoad. For example, thumbnail 4 on the second page
    ''' (PageNumber 1) is file 1 * 15 + 4 = 19.
    ''' </summary>
    Dim NumThumbs As Integer = 15
    Dim NumPages As Integer
    Dim FileCount As Integer
    Private PageNumber As Integer  ' 0 based
    Dim opCancelled As Boolean = False
    ''' <summary>
    ''' Last thumbnail SetThumb highlighted, or -1 for none. It is reset on page changes because
    ''' thumbnail indices restart on each page.
    ''' </summary>
    Dim PreviousIndex As Integer = -1
    Private PicsSelected() As Boolean
    ''' <summary>
    ''' Global file index picked in single mode. -1 means nothing is picked, and btnOK then does
    ''' nothing.
    ''' </summary>
    Private PictureSelected As Integer = -1
    ''' <summary>
    ''' Thumbnail index on the current page that was pressed last. pics_DragDrop reads it to know
    ''' what was dragged.
    ''' </summary>
    Dim CurrentIndex As Integer = -1
    Dim Pattern As String = "*.jpg"
    Dim Files() As String
#End Region
#Region "Properties"
    ''' <summary>
    ''' Number of slots, matching the 24 entries (0 to 23) of SelectedPics.
    ''' </summary>
    Dim numPics As Integer = 24
    Dim SelectedDir As String = ""
    Public Property OneSelect()
        Get
            Return m_oneselect
        End Get
        Set(ByVal Value)
            m_oneselect = Value
            If m_oneselect Then
                ' Gives SelectedPic two elements, though single mode writes only element 0.
                ReDim SelectedPic(1)
            End If
        End Set
    End Property
    Public Property InitialDir() As String
        Get
            Return m_initialdir
        End Get
        Set(ByVal Value As String)
            m_initialdir = Value
            ' Also sets the label and SelectedDir, but Load replaces both when the stored
            ' preference is not numeric.
            lblSelectedFolder.Text = Value
            SelectedDir = Value
        End Set
    End Property
#End Region
    Public Event PictureSelectOK()

    Private Function GetFileCount(ByVal DirName As String, ByVal Pattern As String) As Integer
        ' Fills Files as a side effect, and SelectNewPics reads Files right after calling this
        ' function.
        Files = IO.Directory.GetFiles(DirName, Pattern, IO.SearchOption.TopDirectoryOnly)

        Return Files.Length
    End Function
#Region "Form Functions"
    Private Sub frmSelectPictures_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SkinForm(Me)

        ' Screens smaller than 1024x768 get a fixed 1024x768 window with scrolling instead.
        If Screen.PrimaryScreen.Bounds.Width < 1024 Or Screen.PrimaryScreen.Bounds.Height < 768 Then
            Me.AutoScroll = True
            Me.Width = 1024
            Me.Height = 768
            Me.WindowState = FormWindowState.Normal
        End If
        ' On a 768-pixel-high screen, the height is cut to the working area so the taskbar does
        ' not cover the bottom.
        If Screen.PrimaryScreen.Bounds.Height = 768 Then
            Me.Height = Screen.GetWorkingArea(Me).Height
        End If
        fpnl1.Visible = Not OneSelect
        lblClickPics.Visible = OneSelect
        lblDragPics.Visible = Not OneSelect
        FormLoad()
        FormReinitialize()


        Dim PicturesDir As String = GetPicturesDir()
        ' The form is shown before thumbnails load, so it is visible while ReloadImages pumps
        ' events.
        Me.Show()
        If Not IsNumeric(PicturesDir) Then
            Try

                SelectedDir = PicturesDir
                lblSelectedFolder.Text = SelectedDir
                FileCount = GetFileCount(PicturesDir, Pattern)
                ' Holds one more element than there are files.
                ReDim PicsSelected(FileCount)
                ' With no files, the existing FileArray is reused instead of rebuilt from the
                ' folder.
                If FileCount = 0 Then
                    SelectNewPics(False)
                Else
                    SelectNewPics(True)
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Reads PicturesDir for the current user through ADODB on cnn. It returns "c:\" when the field
    ''' is null and the preset empty result when no row exists.
    ''' </summary>
    Private Function GetPicturesDir() As String
        Dim rst As New ADODB.Recordset
        Dim strSQL As String
        GetPicturesDir = ""
        rst.ActiveConnection = cnn
        strSQL = "Select * from UserPreferences where UserID=" & CurrentUserID.ToString
        rst.Open(strSQL)
        If Not rst.EOF Then
            If Not rst.Fields("PicturesDir").Value Is DBNull.Value Then
                GetPicturesDir = rst.Fields("PicturesDir").Value
            Else
                GetPicturesDir = "c:\"
            End If
        End If

        rst.Close()
    End Function
    Public Sub FormLoad()
        Dim screenRes As Rectangle
        screenRes = Screen.PrimaryScreen.Bounds
        If screenRes.Width < 1024 Or Screen.PrimaryScreen.Bounds.Height < 768 Then
            Me.AutoScroll = True
            Me.Width = 1024
            Me.Height = 768
            Me.WindowState = FormWindowState.Maximized
        End If

        ' Create Pic holder Arrays
        pics = getControlArray(Me, "ctlSelectPicture", "")

        ' Create the thumbnail array and picturebox holders

        Dim NumRows As Integer = 3
        ' FormLoad lays out 15 thumbnail views in pnlPics and, in multi mode, wires the 24 slots
        ' for drag and drop.
        Dim NumCols As Integer = 5
        Dim colct As Integer = 0
        Dim rowct As Integer = 0
        Dim arrayct As Integer = 0
        Dim col_gap As Integer
        Dim row_gap As Integer

        ReDim picimages(NumThumbs)
        For rowct = 0 To NumRows - 1
            For colct = 0 To NumCols - 1
                picimages(arrayct) = New ctlPicView
                ' Spreads the spare width evenly over six gaps. For example, a 600-wide panel with
                ' 100-wide thumbnails gives (600 - 500) / 6 = 16.67, which is stored as 17. Column
                ' 2 then gets Left = 17 + 2 * 117 = 251.
                col_gap = (pnlPics.Width - NumCols * picimages(arrayct).Width) / (NumCols + 1)
                row_gap = (pnlPics.Height - NumRows * picimages(arrayct).Height) / (NumRows + 1)
                picimages(arrayct).Left = col_gap + colct * (picimages(arrayct).Width + col_gap)
                picimages(arrayct).Top = row_gap + rowct * (picimages(arrayct).Height + row_gap)
                picimages(arrayct).p_BackColor = Color.AntiqueWhite ' default color = white
                ' p_index is the value the thumbnail's events pass back to the handlers below as
                ' index.
                picimages(arrayct).p_index = arrayct
                pnlPics.Controls.Add(picimages(arrayct))
                arrayct = arrayct + 1
            Next colct
        Next rowct
        For colct = 0 To NumThumbs - 1
            AddHandler picimages(colct).e_Clicked, AddressOf Me.picimage_Click
            AddHandler picimages(colct).e_MouseDown, AddressOf Me.picimage_MouseDown
            AddHandler picimages(colct).e_DoubleClicked, AddressOf Me.picimage_DoubleClick
        Next colct

        ' Don't need this for the temp page where we rotate and remove images
        If Not OneSelect Then
            ' Only slots 1 to numPics are touched, so pics must reach index 24.
            For colct = 1 To numPics
                pics(colct).AllowDrop = True
                AddHandler pics(colct).DragDrop, AddressOf pics_DragDrop
                AddHandler pics(colct).DragEnter, AddressOf pics_DragEnter
                AddHandler pics(colct).DragLeave, AddressOf pics_DragLeave
                AddHandler pics(colct).rotateClicked, AddressOf Rotate_Click
                AddHandler pics(colct).removeClicked, AddressOf Remove_Click
                pics(colct).picNum = colct
            Next
        End If
        Application.DoEvents()
        ' SelectedPics survives between openings: if it already exists, the slots redisplay the
        ' earlier picks; otherwise 24 empty entries are made.
        If SelectedPics Is Nothing Then
            ReDim SelectedPics(23)
        Else
            For colct = 0 To numPics - 1
                If SelectedPics(colct).Filename <> "" Then
                    pics(colct + 1).setActualImage(SelectedPics(colct).PicImage)
                End If
            Next
        End If
        For colct = 1 To numPics
            pics(colct).setBackgroundImage(My.Resources.DragPicHere)
        Next
    End Sub
    Public Sub FormReinitialize()
        Dim curpic As Integer
        For curpic = 0 To NumThumbs - 1
            picimages(curpic).Visible = False
        Next

    End Sub
#End Region

#Region "Drag and Drop handlers"
    ''' <summary>
    ''' picnum is read late-bound from sender, and slot picnum maps to SelectedPics(picnum - 1). The
    ''' image is found from the CurrentIndex that picimage_MouseDown set before the drag started.
    ''' </summary>
    Private Sub pics_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim picIndex As Integer = sender.picnum
        picIndex = picIndex - 1
        Dim curname As String = sender.name

        pics(sender.picnum).setActualImage(PicArray(PageNumber * NumThumbs + CurrentIndex))
        SelectedPics(picIndex).Filename = FileArray(PageNumber * NumThumbs + CurrentIndex).Filename
        SelectedPics(picIndex).Rotate = 0
        SelectedPics(picIndex).ImageIndex = PageNumber * NumThumbs + CurrentIndex
        SelectedPics(picIndex).RemoteFilename = ""
        ' Restores the border that pics_DragEnter raised to Fixed3D.
        sender.borderstyle = BorderStyle.FixedSingle
    End Sub
    Private Sub pics_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.BorderStyle = BorderStyle.FixedSingle
    End Sub
    Private Sub pics_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        sender.BorderStyle = BorderStyle.Fixed3D
        ' Without the Copy effect the slot would refuse the drop that picimage_MouseDown starts.
        e.Effect = DragDropEffects.Copy
    End Sub
    Private Sub Rotate_Click(ByVal picNum As Integer)
        Dim ind As Integer = picNum
        ind = ind - 1
        ' The stored angle cycles 0, 90, 180, 270 and back to 0, while the shown image is turned
        ' 90 degrees each click.
        SelectedPics(ind).Rotate = SelectedPics(ind).Rotate + 90
        If SelectedPics(ind).Rotate = 360 Then
            SelectedPics(ind).Rotate = 0
        End If
        Dim rotatepic As New RotateImage
        Dim pic As Image = CType(pics(ind + 1).getActualImage.Clone, Image)
        pics(ind + 1).setActualImage(rotatepic.DoRotate(pic, 90))
        pic.Dispose()
    End Sub
    Private Sub Remove_Click(ByVal picNum As Integer)
        Dim i As Integer
        Dim ind As Integer = picNum
        ' Shifts every later slot one place left, image and entry together. Removing slot 3 copies
        ' slot 4 into slot 3 and SelectedPics(3) into SelectedPics(2), and so on. The last slot
        ' and SelectedPics(23) are then emptied.
        For i = ind To pics.Length - 2
            pics(i).setActualImage(pics(i + 1).getActualImage)
            SelectedPics(i - 1) = SelectedPics(i)
        Next
        pics(pics.Length - 1).setImage(Nothing)
        SelectedPics(23).Filename = ""
        SelectedPics(23).Rotate = 0
    End Sub
#End Region
#Region "Thumbnail image handling"
    Private Sub ClearPicsSelected()
        Dim ctr As Integer
        ' Resets every entry, including the extra one past FileCount.
        For ctr = 0 To UBound(PicsSelected)
            PicsSelected(ctr) = False
        Next ctr
    End Sub
    Public Sub SetThumb(ByRef Index As Integer, ByVal SetOn As Boolean)
        ' Red marks a selected thumbnail and RGB (33, 77, 250) an unselected one. Negative indices
        ' are ignored.
        If Index < 0 Then Exit Sub
        If m_oneselect Then

            If Not SetOn Then
                ' In single mode, the previous highlight goes back to blue before the new
                ' thumbnail turns red.
                If PreviousIndex > -1 Then
                    picimages(PreviousIndex).p_BackColor = Color.FromArgb(33, 77, 250)
                    picimages(Index).p_BackColor = Color.Red
                Else
                    picimages(Index).p_BackColor = Color.Red
                End If
            Else
                picimages(Index).p_BackColor = Color.Red
            End If
        Else    ' Allow multiple selects
            Dim Which As Color = picimages(Index).p_BackColor
            If Which.ToArgb = Color.Red.ToArgb Then
                picimages(PreviousIndex).p_BackColor = Color.FromArgb(33, 77, 250)
            Else
                picimages(Index).p_BackColor = Color.Red
            End If
        End If
        ' Remembered so the next single-mode call can clear this highlight.
        PreviousIndex = Index

    End Sub
    Private Sub picimage_Click(ByVal index As Integer)
        ' A click copies the picture into the first empty slot, and does nothing when all slots
        ' are full.
        Dim nextAvail As Integer = getNextAvailable()
        If nextAvail < 0 Then Exit Sub ' No more room
        CurrentIndex = index ' Set as the one we should add on a drop
        pics(nextAvail).setActualImage(PicArray(PageNumber * NumThumbs + CurrentIndex))
        SelectedPics(nextAvail - 1).Filename = FileArray(PageNumber * NumThumbs + CurrentIndex).Filename
        SelectedPics(nextAvail - 1).Rotate = 0
        SelectedPics(nextAvail - 1).ImageIndex = PageNumber * NumThumbs + CurrentIndex
        SelectedPics(nextAvail - 1).RemoteFilename = ""
    End Sub
    Private Function getNextAvailable() As Integer
        Dim i As Integer = 0
        getNextAvailable = -1
        ' Returns the 1-based number of the first slot without an image, or -1 if none is free.
        For i = 1 To numPicsInListing
            If pics(i).getActualImage Is Nothing Then
                getNextAvailable = i
                Exit For
            End If
        Next
    End Function
    Private Sub picimage_MouseDown(ByVal sender As Object, ByVal index As Integer)
        ' Must be set before DoDragDrop, because the drop handler reads it while the drag is still
        ' running.
        CurrentIndex = index 'For drag and drop in Multi Image Append Mode
        If Not OneSelect Then sender.DoDragDrop(sender, DragDropEffects.Copy)
        ' In single mode a mouse press picks the picture: it highlights it, stores the file name,
        ' the global index and the image, and also sets GalleryImage when GalleryPic is on.
        If m_oneselect Then
            SetThumb(index, False)
            SelectedPic(0) = FileArray(PageNumber * NumThumbs + index).Filename
            PictureSelected = PageNumber * NumThumbs + index
            SingleImage = PicArray(PageNumber * NumThumbs + index)
            If GalleryPic Then GalleryImage = PicArray(PageNumber * NumThumbs + index)
        End If
    End Sub
    Private Sub picimage_DoubleClick(ByVal index As Integer)
        CurrentIndex = index
        ' The click that starts a double-click has already put the picture in the next free slot.
        PictureSelected = PageNumber * NumThumbs + index
    End Sub
    Private Function GetIndex(ByVal sender As Object) As Integer
        Dim sName As String = sender.name
        ' Takes the last two characters of the control name as the number if they are numeric,
        ' otherwise the last one. "pic12" gives 12, while "pic7" gives "c7", which is not numeric,
        ' so 7.
        Dim strIndex As String = Mid(sName, Len(sName) - 1)
        If IsNumeric(strIndex) Then
            GetIndex = strIndex
        Else
            strIndex = Mid(sName, Len(sName))
            GetIndex = strIndex
        End If
    End Function

    ' Reload the images from Picarray
    Private Sub ReloadImages()
        Dim ctr As Integer = 0
        Dim ndx As Integer = PageNumber * NumThumbs
        ' Hides all 15 thumbnails first so leftovers from a longer page do not stay visible.
        For ndx = 0 To NumThumbs - 1
            picimages(ndx).p_BackColor = Color.FromArgb(33, 77, 250)
            picimages(ndx).Visible = False
        Next
        ndx = PageNumber * NumThumbs
        ' Fills from the page's first file until 15 are shown or the files run out. For example,
        ' 32 files on the third page (PageNumber 2) shows only files 30 and 31.
        While ctr < NumThumbs And ndx < FileCount
            picimages(ctr).p_Image = PicArray(ndx)
            picimages(ctr).p_Filename = FileArray(ndx).Filename ' this is just to hold it
            picimages(ctr).Visible = True
            picimages(ctr).p_BackColor = Color.FromArgb(33, 77, 250)
            ' Highlights the single-mode pick again when it falls on this page.
            If PictureSelected = ndx Then SetThumb(ctr, True)
            ctr = ctr + 1
            ndx = ndx + 1
            Application.DoEvents()
        End While
    End Sub
    Private Sub SelectNewPics(ByVal resetpics As Boolean)

        Dim NewDir As String = SelectedDir
        Dim ProcessFiles As ProcessFiles
        Dim ctr As Integer
        If resetpics Then
            ' Sizing by the count gives one element more than Files, so UBound(FileArray) below
            ' equals the number of files.
            ReDim FileArray(GetFileCount(NewDir, Pattern))
            For ctr = 0 To UBound(Files)
                FileArray(ctr).Filename = Files(ctr)
            Next ctr
            ' Saves the folder so the next GetPicturesDir returns it.
            Dim db As cDatabase = New cDatabase
            db.UpdateInit()
            db.UpdateAdd("UserID", CurrentUserID)
            db.UpdateAdd("PicturesDir", NewDir)
            db.UpdateOrCreateWrite("UserPreferences", "UserID=" & CurrentUserID.ToString)
            ProcessFiles = New ProcessFiles
            ctr = 0
            opCancelled = False

        End If



        FileCount = UBound(FileArray)
        ReDim Newpicarray(FileCount)
        ' Rounds up: 31 files gives 31 \ 15 = 2 with remainder 1, so 3 pages; 30 files gives
        ' exactly 2.
        NumPages = FileCount \ NumThumbs
        If FileCount Mod NumThumbs > 0 Then
            NumPages = NumPages + 1
        End If

        PageNumber = 0
        SetPage()
        ReloadImages()
    End Sub

    Private Sub SetPage()
        If NumPages = 0 Then
            lblPage.Text = ""
        Else
            ' Shows for example "02/03" for the second of three pages.
            lblPage.Text = Format(PageNumber + 1, "00") & "/" & Format(NumPages, "00")
        End If

    End Sub
#End Region
#Region "Control click handling"

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        SelectNewPics(True)
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim process As New ProcessFiles
        If OneSelect Then
            If PictureSelected < 0 Then Exit Sub
            ' Single mode needs a pick. The picture is processed by its global index, and its
            ' local path is kept in LocalFilename.
            SelectedPic(0) = process.ProcessFileToEbay(PictureSelected, 0)
            LocalFilename = FileArray(PictureSelected).Filename
        Else
            Dim ctr As Integer = 0
            Dim ctr2 As Integer = 0
            For ctr = 0 To numPics - 1
                If SelectedPics(ctr).Filename <> "" Then
                    ' Preserve keeps earlier results while empty slots are skipped. Picks in slots
                    ' 1 and 3 end up in SelectedPic(0) and SelectedPic(1), with UBound 2.
                    ReDim Preserve SelectedPic(ctr2 + 1)
                    SelectedPic(ctr2) = process.ProcessFileToEbay(SelectedPics(ctr).Filename)
                    SelectedPics(ctr).LocalFilename = SelectedPic(ctr2)
                    SelectedPics(ctr).RemoteFilename = ""
                    SelectedPics(ctr).PicImage = CType(pics(ctr + 1).getActualImage.Clone, Image)
                    ctr2 = ctr2 + 1
                    ' GalleryImage is taken only from slot 1, and only when that slot is filled.
                    If ctr = 0 Then
                        GalleryImage = CType(pics(ctr + 1).getActualImage.Clone, Image)
                    End If
                End If
            Next
        End If
        ' Raised before Close so listeners can read SelectedPic and the other results.
        RaiseEvent PictureSelectOK()
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnPreviousPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviousPage.Click
        PageNumber = PageNumber - 1
        ' Wraps from the first page to the last. Math.Max keeps PageNumber at 0 when there are no
        ' pages.
        If PageNumber < 0 Then PageNumber = Math.Max(NumPages - 1, 0)
        PreviousIndex = -1
        ReloadImages()
        SetPage()
    End Sub
    Private Sub btnNextPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextPage.Click

        PageNumber = PageNumber + 1
        ' Floating division decides the wrap. With 30 files, PageNumber 2 gives 30 / 15 = 2 <= 2,
        ' so it goes back to 0. With 31 files, 2.07 > 2, so the third page is kept.
        If FileCount / NumThumbs <= PageNumber Then PageNumber = 0
        PreviousIndex = -1
        ReloadImages()
        SetPage()
    End Sub
    Private Sub btnSelectFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFolder.Click
        ' Whatever path the dialog holds when it closes is reloaded and, through
        ' SelectNewPics(True), saved as the preference.
        FolderBrowserDialog1.SelectedPath = lblSelectedFolder.Text
        FolderBrowserDialog1.ShowDialog()
        lblSelectedFolder.Text = FolderBrowserDialog1.SelectedPath
        SelectedDir = lblSelectedFolder.Text
        SelectNewPics(True)
    End Sub
#End Region
End Class
