''' <summary>
''' Uploads one local image to the DalriRaWS service under a per-user folder and records it in the
''' UserImages table. UploadImage shrinks the picture when its longer side exceeds
''' [Global].ResizeSizeX, re-encodes it as JPEG in memory and sends the bytes with a relative path.
''' On success it inserts or updates the row for the current user and local path.
''' </summary>
Public Class cUploadImage
    Public Shared Function UploadImage(ByVal ImageFilename As String, ByVal eBayUserName As String) As Boolean
        Dim cb As cDatabase

        Dim UploadFilename As String
        Dim Rel As String
        ' Example: C:\pics\a.jpg for user bob gives Rel "/bob/a.jpg", UploadFilename "a.jpg" and,
        ' below, eBayUserName "bob" again.
        Rel = "/" & eBayUserName & "/" & Mid(ImageFilename, InStrRev(ImageFilename, IO.Path.DirectorySeparatorChar) + 1)

        UploadFilename = Mid(Rel, InStrRev(Rel, "/") + 1)

        Dim RelPath As String = Mid(Rel, 1, InStrRev(Rel, "/") - 1)
        eBayUserName = Mid(RelPath, InStrRev(RelPath, "/") + 1)

        Dim intReturn As Integer
        Dim ASWriteWS As DalriRaWS.Service1 = New DalriRaWS.Service1
        Dim strm As New System.IO.MemoryStream

        Dim tmpImage As Image
        tmpImage = Image.FromFile(ImageFilename)

        Dim LoadThumbs As LoadThumbsAndRotate = New LoadThumbsAndRotate
        Dim Resize As Boolean = False

        ' A square picture takes the Else branch, so it is measured, and later resized, by its
        ' height.
        If tmpImage.Width > tmpImage.Height Then
            If tmpImage.Width > [Global].ResizeSizeX Then
                Resize = True
            End If
        Else
            If tmpImage.Height > [Global].ResizeSizeX Then
                Resize = True
            End If
        End If


        Dim ResizedImage As Image

        If Resize Then
            If tmpImage.Width > tmpImage.Height Then
                ResizedImage = LoadThumbs.LoadImageAndRotate(tmpImage, [Global].ResizeSizeX, 0, ExifReader.Orientations.Undefined)
            Else
                ResizedImage = LoadThumbs.LoadImageAndRotate(tmpImage, 0, [Global].ResizeSizeX, ExifReader.Orientations.Undefined)
            End If
        Else
            ResizedImage = LoadThumbs.RotateForOrientation(tmpImage, ExifReader.Orientations.Undefined)
        End If

        ResizedImage.Save(strm, Imaging.ImageFormat.Jpeg)
        ResizedImage.Dispose()

        Dim filedata() As Byte = strm.ToArray

        Try
            ASWriteWS.Timeout = 60000
            ' The name the service returns replaces the local one; an exception or an empty result
            ' makes the function return False before any database write.
            UploadFilename = ASWriteWS.UploadImage(filedata, Rel)
        Catch ex As Exception
            UploadFilename = ""
            cLog.LogError("Unable to upload image", cLog.LogPriorityType.DalriRaNoResponse)
        End Try

        If UploadFilename.Length = 0 Then
            Return False
        End If

        cb = New cDatabase
        cb.UpdateInit()
        cb.UpdateAdd("intUserId", [Global].CurrentUserID)
        cb.UpdateAdd("nvImageFilename", ImageFilename)
        cb.UpdateAdd("nvImageName", Mid(ImageFilename, InStrRev(ImageFilename, IO.Path.DirectorySeparatorChar) + 1))
        cb.UpdateAdd("nvRemoteFilename", UploadFilename)

        ' The row is matched on user ID and full local path, with apostrophes doubled for the SQL
        ' literal.
        intReturn = cb.UpdateOrCreateWrite("UserImages", "intUserId=" & [Global].CurrentUserID & " AND nvImageFilename='" & Replace(ImageFilename, "'", "''") & "'").RecordsAffected

        Return True
    End Function
End Class
