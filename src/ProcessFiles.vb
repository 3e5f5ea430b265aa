''' <summary>
''' Fits photos to size and orientation, then saves them as JPEG under c:\DalriRa\UploadImages
''' with "_resized" inserted at each dot of the name.
''' </summary>
Public Class ProcessFiles
    Private ict As New ImageColorTransforms

    Public Function GetGalleryImage(ByVal ImgFilename As String) As Image
        Dim Load As New LoadThumbsAndRotate
        Dim tmpimage As Bitmap

        tmpimage = Load.LoadBigImage(ImgFilename)
        ' Only for Undefined (no EXIF orientation tag) does a portrait image get 96 as the second size
        ' argument. Every other case passes it as the first.
        If LastOrientation = ExifReader.Orientations.Undefined Then
            If tmpimage.Width > tmpimage.Height Then
                Return Load.LoadImageAndRotate(tmpimage, 96, 0, LastOrientation)
            Else
                Return Load.LoadImageAndRotate(tmpimage, 0, 96, LastOrientation)
            End If
        Else
            Return Load.LoadImageAndRotate(tmpimage, 96, 0, LastOrientation)
        End If

    End Function
    '****************************************************************************************************************
    Private Function RotateImage(ByVal bm As Bitmap, ByVal Rotation As Integer) As Bitmap
        If Rotation = 0 Then Return bm
        Dim RotImg As New RotateImage
        Dim ImgDone As Bitmap

        ImgDone = RotImg.DoRotate(bm, Rotation)

        Return ImgDone

    End Function
    '****************************************************************************************************************
    '****************************************************************************************************************
    Public Function ProcessFileToEbay(ByVal filename As String) As String
        ' here the filename is a full path name like c:\pictures\filename.jpg
        If filename = "" Or Not IO.File.Exists(filename) Then Return ""

        ' Reached only for an existing file. An empty or missing path returns "".
        Dim Trimmedfilename As String
        'get only filename from full path
        Dim x As Integer = filename.LastIndexOf(IO.Path.DirectorySeparatorChar)
        ' Keeps the text after the last separator. With no separator, LastIndexOf gives -1 and the
        ' whole name is kept.
        Trimmedfilename = filename.Substring(x + 1, filename.Length - (x + 1))


        Dim ReturnedImage As Image
        Dim Load As New LoadThumbsAndRotate
        Dim tmpimage As Bitmap

        tmpimage = Load.LoadBigImage(filename)

        Dim resize As Boolean = False

        ' Landscape images are checked by width and the others by height, against ResizeSizeX, the
        ' size each is resized to. Images within the limit are only rotated.
        If tmpimage.Width > tmpimage.Height Then
            If tmpimage.Width > ResizeSizeX Then resize = True
        Else
            If tmpimage.Height > ResizeSizeX Then resize = True
        End If

        If resize Then

            If tmpimage.Width > tmpimage.Height Then
                ReturnedImage = Load.LoadImageAndRotate(tmpimage, ResizeSizeX, 0, LastOrientation)
            Else
                ReturnedImage = Load.LoadImageAndRotate(tmpimage, 0, ResizeSizeX, LastOrientation)
            End If
        Else
            ReturnedImage = Load.RotateForOrientation(tmpimage, LastOrientation)
        End If


        'save the resized image
        If Dir("c:\DalriRa\UploadImages\" & Trimmedfilename.Replace(".", "_resized."), FileAttribute.Normal) <> "" Then
            Try
                Kill("c:\DalriRa\UploadImages\" & Trimmedfilename.Replace(".", "_resized."))
            Catch ex As Exception

            End Try
        End If
        ' A failed delete or save is ignored, and the output path is still returned.
        Try
            ' Written as JPEG whatever the source extension.
            ReturnedImage.Save("c:\DalriRa\UploadImages\" & Trimmedfilename.Replace(".", "_resized."), System.Drawing.Imaging.ImageFormat.Jpeg)

        Catch ex As Exception

        End Try
        tmpimage.Dispose()
        ReturnedImage.Dispose()
        ' Lets pending window messages run between files.
        Application.DoEvents()
        Return "c:\DalriRa\UploadImages\" & Trimmedfilename.Replace(".", "_resized.")

    End Function
    '****************************************************************************************************************
    '****************************************************************************************************************
    Public Function ProcessFileToEbay(ByVal CurrentFileIndex As Integer, ByVal ImageIndex As Integer) As String
        ' here the filename is passed with only an index number which references the files array and the modified Array
        If CurrentFileIndex = -1 Then Return ""


        ' Works on FileArray by index. An index of -1 returns "" without touching ModArray.
        Dim filename As String
        Dim ReturnedImage As Image
        Dim Load As New LoadThumbsAndRotate
        Dim tmpimage As Bitmap

            'get only filename from full path
            Dim x As Integer = FileArray(CurrentFileIndex).Filename.LastIndexOf(IO.Path.DirectorySeparatorChar)
            filename = FileArray(CurrentFileIndex).Filename.Substring(x + 1, FileArray(CurrentFileIndex).Filename.Length - (x + 1))


        tmpimage = Load.LoadBigImage(FileArray(CurrentFileIndex).Filename)

        Dim resize As Boolean = False
        Dim siz As Integer = 800

        ' This check uses fixed limits of 800 and 600, while the resize below uses ResizeSizeX and
        ' ResizeSizeY.
        If tmpimage.Width > tmpimage.Height Then
            If tmpimage.Width > 800 Then resize = True
        Else
            If tmpimage.Width > 600 Or tmpimage.Height > 800 Then resize = True
        End If

        If resize Then

            If tmpimage.Width > tmpimage.Height Then
                ReturnedImage = Load.LoadImageAndRotate(tmpimage, ResizeSizeX, ResizeSizeY, LastOrientation)
            Else
                ' The bounds are swapped for portrait images, so ResizeSizeX applies to the second
                ' argument.
                ReturnedImage = Load.LoadImageAndRotate(tmpimage, ResizeSizeY, ResizeSizeX, LastOrientation)
            End If
        Else
            ReturnedImage = Load.RotateForOrientation(tmpimage, LastOrientation)
        End If


        'save the resized image
        If Dir("c:\DalriRa\UploadImages\" & filename.Replace(".", "_resized."), FileAttribute.Normal) <> "" Then
            Try
                Kill("c:\DalriRa\UploadImages\" & filename.Replace(".", "_resized."))
            Catch ex As Exception

            End Try
        End If
        Dim saved As Boolean = False
        Try
            ReturnedImage.Save("c:\DalriRa\UploadImages\" & filename.Replace(".", "_resized."), System.Drawing.Imaging.ImageFormat.Jpeg)
            saved = True
        Catch ex As Exception

        End Try
        'add to modified array for display only
        ModArray(ImageIndex) = "c:\DalriRa\UploadImages\" & filename.Replace(".", "_resized.")
        If Not saved Then ModArray(ImageIndex) = ""

        tmpimage.Dispose()
        ReturnedImage.Dispose()
        Application.DoEvents()
        ' Returns the path stored in ModArray, which is "" when saving failed.
        Return ModArray(ImageIndex)
    End Function
End Class
