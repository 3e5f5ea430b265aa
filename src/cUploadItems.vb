' Sends queued item pictures and videos from the local UploadFiles table to the server and marks
' each sent row. CheckUploadItems walks the unsent rows and routes type 0 rows to
' UploadImageToServer and type 1 rows to UploadVideoToServer. It sets SentToServer only when the
' returned remote name matches the stored one. It sets [Global].g_UploadInProgress for the
' duration and leaves [Global].g_UploadItemsPresent True when any row failed, so a later run can
' retry. Images are first turned into rotated and watermarked copies under c:\DalriRa\UploadImages
' as needed.
Imports System.IO

Public Class cUploadItems
    ''' <summary>
    ''' Builds the file to send under c:\DalriRa\UploadImages, writing rotated and watermarked
    ''' copies as needed, then uploads it. Success means the service returned exactly
    ''' RemoteFilename. A Nothing or empty ImageFilename uploads nothing and returns True only if
    ''' RemoteFilename is also empty.
    ''' </summary>
    Private Function UploadImageToServer(ByVal ImageFilename As String, ByVal ImageRotated As Integer, ByVal RemoteFilename As String) As Boolean
        Dim sFilename As String = ""
        Dim ImageFilenameRS As String = ""

        Try
            If Not ImageFilename Is Nothing Then
                If ImageFilename.Length > 0 Then
                    ' A path already inside UploadImages is taken as the prepared copy and only
                    ' gets a rotated version beside it.
                    If InStr(ImageFilename, "UploadImages") > 0 Then
                        ImageFilenameRS = ImageFilename
                        ' Names containing "Rotated" are treated as already rotated, so
                        ' ImageRotated is ignored for them.
                        If ImageRotated > 0 And InStr(ImageFilename, "Rotated") = 0 Then
                            Dim oBMPorig As System.Drawing.Bitmap = CType(Image.FromFile(ImageFilenameRS), System.Drawing.Bitmap)
                            Dim oRotate As RotateImage = New RotateImage
                            ' Cloning and then disposing the loaded bitmap releases the file lock
                            ' that Image.FromFile holds, so a later save into the same folder is
                            ' not blocked.
                            Dim oBMPorigTmp As Image = CType(oBMPorig.Clone(), Image)
                            oBMPorig.Dispose()
                            oBMPorig = oRotate.DoRotate(oBMPorigTmp, ImageRotated)
                            oBMPorigTmp = CType(oBMPorig.Clone(), Image)
                            oBMPorig.Dispose()

                            ImageFilenameRS = Replace(ImageFilenameRS, "_resized", "_resizedRotated")

                            ' An existing rotated file is kept and reused rather than rewritten
                            ' with this rotation.
                            If File.Exists(ImageFilenameRS) Then
                            Else
                                oBMPorigTmp.Save(ImageFilenameRS, System.Drawing.Imaging.ImageFormat.Jpeg)
                            End If
                            oBMPorigTmp.Dispose()
                        End If
                    Else
                        If ImageRotated > 0 And InStr(ImageFilename, "Rotated") = 0 Then
                            Dim oBMPorig As System.Drawing.Bitmap


                            ' Example: "D:\Photos\cat.jpg" becomes
                            ' "C:\DALRIRA\UPLOADIMAGES\CAT_resized.JPG". The whole path is
                            ' uppercased, and only a ".JPG" extension gets the suffix.
                            ImageFilenameRS = "c:\DalriRa\UploadImages\" & Mid(ImageFilename, InStrRev(ImageFilename, "\") + 1)
                            ImageFilenameRS = Replace(ImageFilenameRS.ToUpper, ".JPG", "_resized.JPG")
                            ' Prefers an earlier resized copy in UploadImages and falls back to
                            ' the original file.
                            If File.Exists(ImageFilenameRS) Then
                                oBMPorig = CType(Image.FromFile(ImageFilenameRS), System.Drawing.Bitmap)
                            Else
                                oBMPorig = CType(Image.FromFile(ImageFilename), System.Drawing.Bitmap)
                            End If

                            Dim oRotate As RotateImage = New RotateImage
                            Dim oBMPorigTmp As Image = CType(oBMPorig.Clone(), Image)
                            oBMPorig.Dispose()
                            oBMPorig = oRotate.DoRotate(oBMPorigTmp, ImageRotated)
                            oBMPorigTmp = CType(oBMPorig.Clone(), Image)
                            oBMPorig.Dispose()

                            ImageFilenameRS = "c:\DalriRa\UploadImages\" & Mid(ImageFilename, InStrRev(ImageFilename, "\") + 1)
                            ImageFilenameRS = Replace(ImageFilenameRS.ToUpper, ".JPG", "_resized.JPG")
                            ' Continuing the example, this gives
                            ' "C:\DALRIRA\UPLOADIMAGES\CAT_resizedRotated.JPG".
                            ImageFilenameRS = Replace(ImageFilenameRS, "_resized", "_resizedRotated")
                            If File.Exists(ImageFilenameRS) Then
                            Else
                                oBMPorigTmp.Save(ImageFilenameRS, System.Drawing.Imaging.ImageFormat.Jpeg)
                            End If
                            oBMPorigTmp.Dispose()
                        Else
                            ' No file is written in this branch; the _resized name is only
                            ' computed and used as is.
                            ImageFilenameRS = "c:\DalriRa\UploadImages\" & Mid(ImageFilename, InStrRev(ImageFilename, "\") + 1)
                            ImageFilenameRS = Replace(ImageFilenameRS.ToUpper, ".JPG", "_resized.JPG")
                        End If
                    End If
                    ' Watermarking reads the chosen file, so if it is missing, Image.FromFile
                    ' throws and the outer handler returns False.
                    If [Global].UseWatermark Then
                        Dim oWM As cWatermark = New cWatermark
                        Dim oBMPrs As System.Drawing.Bitmap = CType(Image.FromFile(ImageFilenameRS), System.Drawing.Bitmap)
                        If [Global].UseBrightWatermark Then
                            oWM.brightWatermarkImage(oBMPrs)
                        Else
                            oWM.WatermarkImage(oBMPrs)
                        End If

                        ' Example: C:\DALRIRA\UPLOADIMAGES\CAT_resized.JPG is unchanged by the
                        ' lowercase replace and becomes C:\DALRIRA\UPLOADIMAGES\CAT_resizedWM.jpg
                        ' on the second one.
                        ImageFilenameRS = Replace(ImageFilenameRS, ".jpg", "WM.jpg")
                        ImageFilenameRS = Replace(ImageFilenameRS, ".JPG", "WM.jpg")
                        ' Any older watermarked file is deleted first; a failed save is ignored
                        ' and the upload still uses the WM name.
                        Try
                            If File.Exists(ImageFilenameRS) Then
                                Kill(ImageFilenameRS)
                            End If
                            oBMPrs.Save(ImageFilenameRS, System.Drawing.Imaging.ImageFormat.Jpeg)
                        Catch ex As Exception

                        End Try
                        oBMPrs.Dispose()
                    End If
                    ' Returns whatever name the server reports; comparing it with RemoteFilename
                    ' below decides success.
                    sFilename = [Global].UploadImage(ImageFilenameRS, RemoteFilename)
                End If
            End If
        Catch ex As Exception
            Return False
        End Try

        If sFilename = RemoteFilename Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Passes the video straight to [Global].UploadVideo with no local processing or existence
    ''' check. Success again means the returned name equals RemoteFilename, so a Nothing path with
    ''' an empty RemoteFilename counts as uploaded.
    ''' </summary>
    Private Function UploadVideoToServer(ByVal ImageFilename As String, ByVal RemoteFilename As String) As Boolean
        Dim sFilename As String = ""

        Try
            If Not ImageFilename Is Nothing Then
                sFilename = [Global].UploadVideo(ImageFilename, RemoteFilename)
            End If
        Catch ex As Exception
            Return False
        End Try

        If sFilename = RemoteFilename Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The state argument is not read. Success starts True, and any failed upload or exception
    ''' turns it False, which is what g_UploadItemsPresent reports at the end.
    ''' </summary>
    Public Sub CheckUploadItems(ByVal state As Object)
        [Global].g_UploadInProgress = True

        Dim Success As Boolean = True

        Dim rsUploadFiles As ADODB.Recordset = New ADODB.Recordset
        Try

            rsUploadFiles.ActiveConnection = [Global].cnn
            rsUploadFiles.CursorType = ADODB.CursorTypeEnum.adOpenDynamic

            Dim sql As String = ""

            ' Rows with an empty local path are never fetched, so they stay unsent.
            sql = "Select * from UploadFiles where SentToServer=false and localitempicture <> ''"

            rsUploadFiles.Open(sql)

            Dim LocalFilename As String
            Dim ImageRot As Integer
            Dim RemoteFilename As String
            Dim ImageUploaded As Boolean

            Dim LocalVideoFilename As String
            Dim RemoteVideoFilename As String
            Dim VideoUploaded As Boolean


            Dim UploadID As Long

            While rsUploadFiles.EOF = False

                ' Rows whose ItemType is neither 0 nor 1 are skipped without changing Success.
                If rsUploadFiles.Fields("ItemType").Value = 0 Then
                    LocalFilename = ""
                    ImageRot = 0
                    RemoteFilename = ""
                    UploadID = rsUploadFiles.Fields("UploadId").Value

                    If IsDBNull(rsUploadFiles.Fields("LocalItemPicture").Value) = False Then
                        LocalFilename = rsUploadFiles.Fields("LocalItemPicture").Value
                    End If

                    If IsDBNull(rsUploadFiles.Fields("RemoteItemPicture").Value) = False Then
                        RemoteFilename = rsUploadFiles.Fields("RemoteItemPicture").Value
                    End If

                    If IsDBNull(rsUploadFiles.Fields("Rotate").Value) = False Then
                        ImageRot = rsUploadFiles.Fields("Rotate").Value
                    End If

                    ' A local picture that no longer exists is marked sent without uploading, so
                    ' it drops out of later queries.
                    If System.IO.File.Exists(LocalFilename) Then
                        ImageUploaded = False
                        ImageUploaded = UploadImageToServer(LocalFilename, ImageRot, RemoteFilename)
                        If ImageUploaded Then
                            ' The update also matches RemoteItemPicture, with apostrophes doubled,
                            ' so only the row with this exact remote name is marked.
                            [Global].cnn.Execute("Update UploadFiles set [SentToServer]=true where UploadId=" & UploadID.ToString & " and RemoteItemPicture='" & Replace(RemoteFilename, "'", "''") & "'", [Global].RecordsAffected, -1)
                        Else
                            Success = False
                        End If
                    Else
                        [Global].cnn.Execute("Update UploadFiles set [SentToServer]=true where UploadId=" & UploadID.ToString & " and RemoteItemPicture='" & Replace(RemoteFilename, "'", "''") & "'", [Global].RecordsAffected, -1)
                    End If
                ElseIf rsUploadFiles.Fields("ItemType").Value = 1 Then
                    LocalVideoFilename = ""
                    RemoteVideoFilename = ""
                    UploadID = rsUploadFiles.Fields("UploadId").Value

                    If IsDBNull(rsUploadFiles.Fields("LocalItemPicture").Value) = False Then
                        LocalVideoFilename = rsUploadFiles.Fields("LocalItemPicture").Value
                    End If

                    If IsDBNull(rsUploadFiles.Fields("RemoteItemPicture").Value) = False Then
                        RemoteVideoFilename = rsUploadFiles.Fields("RemoteItemPicture").Value
                    End If

                    VideoUploaded = False
                    ' Video rows get no File.Exists check before the upload.
                    VideoUploaded = UploadVideoToServer(LocalVideoFilename, RemoteVideoFilename)
                    If VideoUploaded Then
                        [Global].cnn.Execute("Update UploadFiles set [SentToServer]=true where UploadId=" & UploadID.ToString & " and RemoteItemPicture='" & Replace(RemoteVideoFilename, "'", "''") & "'", [Global].RecordsAffected, -1)
                    Else
                        Success = False
                    End If

                End If

                rsUploadFiles.MoveNext()
            End While
            rsUploadFiles.Close()

        Catch ex As Exception
            Success = False
            Try
                If rsUploadFiles.State <> ADODB.ObjectStateEnum.adStateClosed Then rsUploadFiles.Close()
            Catch exClose As Exception

            End Try
        End Try

        ' Both flags are set even after an exception, because the Try above catches it.
        [Global].g_UploadInProgress = False
        [Global].g_UploadItemsPresent = Not (Success)


    End Sub

End Class
