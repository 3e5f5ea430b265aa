' Loads a full-size image while recording its EXIF orientation, then produces resized or cropped
' bitmaps through LoadResizedImages and, in the rotating variants, turns them upright with
' RotateForOrientation. LoadBigImage stores the orientation in LastOrientation. The fixed-size and
' crop rotations read LastOrientation, so LoadBigImage must run first for the same picture.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Web

Public Class LoadThumbsAndRotate
   ''' <summary>
   ''' LoadResizedImages holds no fields, so one instance serves every call.
   ''' </summary>
   Dim LRI As New LoadResizedImages
   Dim RI As New RotateImage
   ''' <summary>
   ''' Returns a clone of the file bitmap and disposes the original so the file is released; any
   ''' failure, such as a missing or unreadable file, yields Nothing instead of an exception.
   ''' </summary>
   Public Function LoadBigImage(ByVal InFilename As String) As Image
      Dim BigImage As Image

      Try

         Dim InBitmap As Bitmap = New Bitmap(InFilename)

         ' Determine if there is an orientation EXIF tag

         LastOrientation = GetOrientation(InBitmap)
         BigImage = CType(InBitmap.Clone, Image)
         InBitmap.Dispose()
      Catch ex As Exception
         BigImage = Nothing
      End Try
      Return BigImage
   End Function

   ''' <summary>
   ''' Resizes, then rotates by the Orientation argument; LoadThumbImagesBMInput has already
   ''' disposed the input bitmap.
   ''' </summary>
   Public Function LoadImageAndRotate(ByVal InBitmap As Bitmap, ByVal XWidth As Short, ByVal YHeight As Short, ByVal Orientation As ExifReader.Orientations) As Bitmap
      Dim NewBMRotated As Bitmap
      Dim NewImage As Image

      NewImage = LRI.LoadThumbImagesBMInput(InBitmap, XWidth, YHeight)
      NewBMRotated = CType(RotateForOrientation(CType(NewImage, Bitmap), Orientation), Bitmap)
      InBitmap.Dispose()
      Return NewBMRotated
   End Function
   ''' <summary>
   ''' The rotation comes from LastOrientation, so the preceding LoadBigImage call determines the
   ''' turn; the input bitmap is not disposed here.
   ''' </summary>
   Public Function LoadImageAndRotateFixedSize(ByVal InBitmap As Bitmap, ByVal XWidth As Short, ByVal YHeight As Short, ByVal Orientation As ExifReader.Orientations) As Bitmap
      Dim NewBMRotated As Bitmap
      Dim NewImage As Image

      NewImage = LRI.LoadThumbImagesBMInputFixedSize(InBitmap, XWidth, YHeight)
      NewBMRotated = CType(RotateForOrientation(CType(NewImage, Bitmap),
                                                CType(LastOrientation, ExifReader.Orientations)), Bitmap)
      Return NewBMRotated
   End Function
   Public Function LoadImageAndRotateCrop(ByVal InBitmap As Bitmap, ByVal XWidth As Short, ByVal YHeight As Short, ByVal Orientation As ExifReader.Orientations) As Bitmap
      Dim NewBMRotated As Bitmap
      Dim NewImage As Image

      NewImage = LRI.LoadThumbImagesBMInputCrop(InBitmap, XWidth, YHeight)
      NewBMRotated = CType(RotateForOrientation(CType(NewImage, Bitmap),
                                                CType(LastOrientation, ExifReader.Orientations)), Bitmap)
      Return NewBMRotated
   End Function

   ''' <summary>
   ''' No rotation is applied; the cast to Bitmap succeeds because every resizing worker returns a
   ''' Bitmap.
   ''' </summary>
   Public Function LoadImageAndCrop(ByVal InBitmap As Bitmap, ByVal XWidth As Short, ByVal YHeight As Short) As Bitmap
      Dim NewBMCropped As Bitmap
      Dim NewImage As Image

      NewImage = LRI.LoadThumbImagesBMInputCrop(InBitmap, XWidth, YHeight)
      NewBMCropped = CType(NewImage, Bitmap)
      Return NewBMCropped
   End Function
   Public Function LoadImage(ByVal InBitmap As Bitmap, ByVal XWidth As Short, ByVal YHeight As Short) As Bitmap
      Dim NewBM As Bitmap
      Dim NewImage As Image

      NewImage = LRI.LoadThumbImagesBMInput(InBitmap, XWidth, YHeight)
      NewBM = CType(NewImage, Bitmap)
      Return NewBM
   End Function

   Private Function GetOrientation(ByVal InImage As Bitmap) As ExifReader.Orientations
      Dim ER As New ExifReader(InImage)
      Return ER.Orientation
   End Function
   ''' <summary>
   ''' Only LftBottom and RightTop cause a turn, passing 270 or 90 to DoRotate; every other value,
   ''' including Undefined, returns the same bitmap object that was passed in.
   ''' </summary>
   Public Function RotateForOrientation(ByVal InImage As Bitmap, ByVal Orientation As ExifReader.Orientations) As Image
      Dim BiggerImage As Image

      ' Handle the rotation if needed for EXIF orientation
      If Orientation = ExifReader.Orientations.TopLeft Or Orientation = ExifReader.Orientations.Undefined Then
         ' no transformation need to be done
         BiggerImage = InImage
      ElseIf Orientation = ExifReader.Orientations.LftBottom Then
         ' flip along the y = -x axis
         BiggerImage = RI.DoRotate(InImage, 270)

      ElseIf Orientation = ExifReader.Orientations.RightTop Then
         ' flip along the y = x axis
         BiggerImage = RI.DoRotate(InImage, 90)
      Else
         ' other orientations are left as they are
         BiggerImage = InImage
      End If
      Return BiggerImage

   End Function
End Class
