''' <summary>
''' Opens an image file and returns the thumbnail embedded as the property item whose id is
''' THUMBNAIL_DATA, decoded from a copy of its bytes into a new Image. Returns Nothing when the file
''' has no such item. The file stream is closed before returning, and also before a load error is
''' rethrown.
''' </summary>
Public Class cGetThumbnail
    Private Const THUMBNAIL_DATA As Integer = &H501B

    Public Shared Function GetThumbnail(ByVal path As String) As Image
        Dim fs As IO.FileStream = IO.File.OpenRead(path)
        Dim img As Image
        Try
            img = Image.FromStream(fs, False)
        Catch
            fs.Close()
            Throw
        End Try

        Dim Found As Boolean = False
        For x As Integer = 0 To img.PropertyIdList.Length - 1
            If img.PropertyIdList(x) = THUMBNAIL_DATA Then
                Found = True
                Exit For
            End If
        Next

        If Not Found Then
            fs.Close()
            img.Dispose()
            Return Nothing
        End If

        Dim PropItem As Imaging.PropertyItem = img.GetPropertyItem(THUMBNAIL_DATA)

        fs.Close()
        img.Dispose()

        Dim img_data() As Byte = PropItem.Value
        Dim ms As New IO.MemoryStream(img_data.Length)
        ms.Write(img_data, 0, img_data.Length)
        Return Image.FromStream(ms)
    End Function
End Class
