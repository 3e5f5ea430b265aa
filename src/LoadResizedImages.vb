' Resizes GDI+ images into new 24-bit RGB bitmaps in four ways: stretching to an exact box,
' fitting inside a box with white bars, scaling one side while keeping the aspect ratio, and
' filling a box before cropping the overflow around an anchor. The public Load methods pick a way
' and pass the image to one private worker. That worker computes a scale ratio and a destination
' rectangle, then draws the whole source into a new bitmap with bicubic interpolation. Sizes
' travel as Short, so a source side above 32767 makes CShort throw OverflowException.
Option Strict On
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Web

#Region "Full Source Code"
Public Class LoadResizedImages
    ''' <summary>
    ''' Tells ConstrainProportions which side the requested size applies to; the other side follows
    ''' from the ratio.
    ''' </summary>
    Enum Dimensions    'For the constrain proportions functions
        Width
        Height
    End Enum

   ''' <summary>
   ''' Only Crop reads the anchor: Top and Bottom matter when the height overhangs, Left and Right
   ''' when the width overhangs, and any other value centres.
   ''' </summary>
   Enum AnchorPosition 'For the crop function Top, Center or bottom
      Top
      Center
      Bottom
      Left
      Right
   End Enum

   ''' <summary>
   ''' Only pWidth is used, with the height following the aspect ratio; the file bitmap is disposed
   ''' in Finally, so the file is released even when scaling throws, while the returned image is a
   ''' separate bitmap.
   ''' </summary>
   Public Function LoadThumbImages(ByVal ImageFilename As String, ByVal pWidth As Short, ByVal pHeight As Short) As Image
      Dim ImageBitmap As New Bitmap(ImageFilename)
      Dim Image As Image

      Try
         Image = ConstrainProportions(ImageBitmap, pWidth, Dimensions.Width)
      Finally
         ImageBitmap.Dispose()
      End Try
      Return Image
   End Function
   ''' <summary>
   ''' With both sizes positive, the g_ImageScaling setting chooses Stretch or FixedSize; otherwise
   ''' the positive size is used and the other side keeps the proportion, e.g. width 100 and height
   ''' 0 on a 400x300 image gives 100x75.
   ''' </summary>
   Public Function LoadThumbImagesBMInput(ByVal ImageBitmap As Bitmap, ByVal pWidth As Short, ByVal pHeight As Short) As Image
      Dim Image As Image = ImageBitmap
      Dim ImageScaled As Image


      If pWidth > 0 And pHeight > 0 Then
         'Loads using the supplied measurements
         If g_ImageScaling = ImageScalingType.Stretch Then
            If pWidth > 0 Then
               ImageScaled = Stretch(Image, pWidth, pHeight)
            Else
               ImageScaled = Stretch(Image, pWidth, pHeight)
            End If
         ElseIf g_ImageScaling = ImageScalingType.WhiteBars Then
            If pWidth > 0 Then
               ImageScaled = FixedSize(Image, pWidth, pHeight)
            Else
               ImageScaled = FixedSize(Image, pWidth, pHeight)
            End If
         End If
      Else
         'This will occur if only one dimension was supplied. The other will default to the size of the image.
         If pWidth > 0 Then
            ImageScaled = ConstrainProportions(Image, pWidth, Dimensions.Width)
         Else
            ' When pWidth is not positive, pHeight is used even if it is also zero, in which case
            ' the ratio is 0 and the zero-sized Bitmap constructor throws ArgumentException.
            ImageScaled = ConstrainProportions(Image, pHeight, Dimensions.Height)
         End If
      End If
      ' Disposing the input is possible because every worker draws into a new bitmap, so
      ' ImageScaled never refers to it; callers must not use the passed bitmap after this returns.
      ImageBitmap.Dispose()
      Return ImageScaled
   End Function
   ''' <summary>
   ''' Unlike LoadThumbImagesBMInput, this leaves the input bitmap undisposed, so the caller still
   ''' owns it.
   ''' </summary>
   Public Function LoadThumbImagesBMInputFixedSize(ByVal ImageBitmap As Bitmap, ByVal pWidth As Short, ByVal pHeight As Short) As Image
      Dim Image As Image = ImageBitmap

      Return FixedSize(Image, pWidth, pHeight)
   End Function
   ''' <summary>
   ''' Crops around the centre anchor and, like the fixed-size variant, leaves disposing the input
   ''' to the caller.
   ''' </summary>
   Public Function LoadThumbImagesBMInputCrop(ByVal ImageBitmap As Bitmap, ByVal pWidth As Short, ByVal pHeight As Short) As Image
      Dim Image As Image = ImageBitmap

      Return Crop(Image, pWidth, pHeight, AnchorPosition.Center)
   End Function
    ''' <summary>
    ''' Each axis is scaled on its own, so the aspect ratio is not kept: a 400x300 image asked for
    ''' 100x100 has its width divided by 4 and its height by 3.
    ''' </summary>
    Private Function Stretch(ByVal imgPhoto As Image, ByVal Width As Short, ByVal Height As Short) As Image
        ' Get the image's original width and height
        Dim originalWidth As Short = CShort(imgPhoto.Width)
        Dim originalHeight As Short = CShort(imgPhoto.Height)

        'Source co-ordinate
        Dim xStart As Short = 0
        Dim yStart As Short = 0

        'Destination co-ordinate
        Dim xPlaceOnDest As Short = 0
        Dim yPlaceOnDest As Short = 0

        Dim ratio As Single = 0F
        Dim ratioW As Single = 0F
        Dim ratioH As Single = 0F

        Dim bmPhoto As New Bitmap(CInt(Width), CInt(Height), PixelFormat.Format24bppRgb)
        ' Copying the resolution makes the new bitmap report the same DPI as the source.
        bmPhoto.SetResolution(imgPhoto.HorizontalResolution, imgPhoto.VerticalResolution)

        Dim grPhoto As Graphics = Graphics.FromImage(bmPhoto)
        grPhoto.Clear(Color.White)
        grPhoto.InterpolationMode = InterpolationMode.HighQualityBicubic

    grPhoto.DrawImage(imgPhoto, New Rectangle(xPlaceOnDest, yPlaceOnDest, CInt(Width), CInt(Height)),
                      New Rectangle(xStart, yStart, CInt(originalWidth), CInt(originalHeight)), GraphicsUnit.Pixel)
        grPhoto.Dispose()

        Return bmPhoto
    End Function
    ''' <summary>
    ''' Fits the whole image inside Width x Height using the smaller of the two axis ratios and
    ''' centres it along the other axis, leaving white bars.
    ''' </summary>
    Private Function FixedSize(ByVal imgPhoto As Image, ByVal Width As Short, ByVal Height As Short) As Image
        ' Get the image's original width and height
        Dim originalWidth As Short = CShort(imgPhoto.Width)
        Dim originalHeight As Short = CShort(imgPhoto.Height)

        ' To preserve the aspect ratio
        'Source co-ordinate
        Dim xStart As Short = 0
        Dim yStart As Short = 0

        'Destination co-ordinate
        Dim xPlaceOnDest As Short = 0
        Dim yPlaceOnDest As Short = 0

        Dim ratio As Single = 0F
        Dim ratioW As Single = 0F
        Dim ratioH As Single = 0F

        ' The / operator on two Shorts yields a Double, so the ratio keeps its fraction instead of
        ' truncating.
        ratioW = CSng(Width / originalWidth)
        ratioH = CSng(Height / originalHeight)

        'Try to fit as much image as possible
        If ratioH < ratioW Then
            'Constrain by the height
            ratio = ratioH
            ' The height limits the fit here, so the scaled image is narrower than the box and is
            ' shifted right by half the spare width.
            xPlaceOnDest = CShort((Width - (originalWidth * ratio)) / 2)
        Else
            'Constrain by the width
            ratio = ratioW
            ' Example: 400x300 into 100x100 gives ratioW 0.25 and ratioH 0.333, so the ratio is
            ' 0.25, the image is 100x75 and the offset is (100-75)/2 = 12.5, which CShort rounds
            ' to even, giving 12.
            yPlaceOnDest = CShort((Height - (originalHeight * ratio)) / 2)
        End If

        Dim destWidth As Short = CShort(originalWidth * ratio)
        Dim destHeight As Short = CShort(originalHeight * ratio)

        Dim bmPhoto As New Bitmap(CInt(Width), CInt(Height), PixelFormat.Format24bppRgb)
        bmPhoto.SetResolution(imgPhoto.HorizontalResolution, imgPhoto.VerticalResolution)

        Dim grPhoto As Graphics = Graphics.FromImage(bmPhoto)
        ' The white fill remains visible in the bars on either side of the drawn image.
        grPhoto.Clear(Color.White)
        grPhoto.InterpolationMode = InterpolationMode.HighQualityBicubic

        grPhoto.DrawImage(imgPhoto, New Rectangle(xPlaceOnDest, yPlaceOnDest, destWidth, destHeight),
                          New Rectangle(xStart, yStart, originalWidth, originalHeight), GraphicsUnit.Pixel)
        grPhoto.Dispose()

        Return bmPhoto
    End Function
    ''' <summary>
    ''' Scales so the chosen side equals Size and the other keeps the proportion; the bitmap is
    ''' exactly destWidth x destHeight with the image at the origin, so no background fill is done.
    ''' </summary>
    Private Function ConstrainProportions(ByVal imgPhoto As Image, ByVal Size As Short, ByVal Dimension As Dimensions) As Image
        ' Get the image's original width and height
        Dim originalWidth As Short = CShort(imgPhoto.Width)
        Dim originalHeight As Short = CShort(imgPhoto.Height)

        ' To preserve the aspect ratio
        'Source co-ordinate
        Dim xStart As Short = 0
        Dim yStart As Short = 0

        'Destination co-ordinate
        Dim xPlaceOnDest As Short = 0
        Dim yPlaceOnDest As Short = 0

        Dim ratio As Single = 0F

        Select Case Dimension
            Case Dimensions.Width
                ratio = CSng(Size / originalWidth)
            Case Else
                ratio = CSng(Size / originalHeight)
        End Select

        Dim destWidth As Short = CShort(originalWidth * ratio)
        Dim destHeight As Short = CShort(originalHeight * ratio)

        Dim bmPhoto As New Bitmap(CInt(destWidth), CInt(destHeight), PixelFormat.Format24bppRgb)
        ' The resolution is copied only when the source reports a positive horizontal value;
        ' otherwise the new bitmap keeps its default resolution.
        If imgPhoto.HorizontalResolution > 0 Then bmPhoto.SetResolution(imgPhoto.HorizontalResolution, imgPhoto.VerticalResolution)

        Dim grPhoto As Graphics = Graphics.FromImage(bmPhoto)
        grPhoto.InterpolationMode = InterpolationMode.HighQualityBicubic

        grPhoto.DrawImage(imgPhoto, New Rectangle(xPlaceOnDest, yPlaceOnDest, destWidth, destHeight),
                          New Rectangle(xStart, yStart, originalWidth, originalHeight), GraphicsUnit.Pixel)
        grPhoto.Dispose()

        Return bmPhoto
    End Function

    ''' <summary>
    ''' Fills Width x Height completely using the larger of the two axis ratios, so one side of the
    ''' scaled image overhangs the box and is cut off; the anchor decides which part of the overhang
    ''' stays visible.
    ''' </summary>
    Private Function Crop(ByVal imgPhoto As Image, ByVal Width As Short, ByVal Height As Short, ByVal Anchor As AnchorPosition) As Image
        ' Get the image's original width and height
        Dim originalWidth As Short = CShort(imgPhoto.Width)
        Dim originalHeight As Short = CShort(imgPhoto.Height)

        ' To preserve the aspect ratio
        'Source co-ordinate
        Dim xStart As Short = 0
        Dim yStart As Short = 0

        'Destination co-ordinate
        Dim xPlaceOnDest As Short = 0
        Dim yPlaceOnDest As Short = 0

        Dim ratio As Single = 0F
        Dim ratioW As Single = 0F
        Dim ratioH As Single = 0F

        Dim Fits As Boolean = False

        ratioW = CSng(Width / originalWidth)
        ratioH = CSng(Height / originalHeight)

        ' The height ratio is the smaller, so scaling by the width ratio makes the image taller
        ' than the box, and the vertical offset is zero or negative.
        If ratioH < ratioW Then
            ratio = ratioW
            'Anchor to the Top, Bottom, Center
            Select Case Anchor
                Case AnchorPosition.Top
                    yPlaceOnDest = 0
                Case AnchorPosition.Bottom
                    ' The offset is the full negative overhang, so the lower edge lines up and the
                    ' top is cut off.
                    yPlaceOnDest = CShort(Height - (originalHeight * ratio))
                Case Else
                    yPlaceOnDest = CShort((Height - (originalHeight * ratio)) / 2)
            End Select
        Else
            ratio = ratioH
            'Anchor to the Left, Right, Center
            Select Case Anchor
                Case AnchorPosition.Left
                    xPlaceOnDest = 0
                Case AnchorPosition.Right
                    xPlaceOnDest = CShort(Width - (originalWidth * ratio))
                Case Else
                    ' Example: 400x300 into 100x100 gives ratioH 0.333, which is not below ratioW
                    ' 0.25, so the image becomes 133x100 and the centred offset (100-133.3)/2
                    ' rounds to -17, trimming about 17 pixels from each side.
                    xPlaceOnDest = CShort((Width - (originalWidth * ratio)) / 2)
            End Select
        End If

        Dim destWidth As Short = CShort(originalWidth * ratio)
        Dim destHeight As Short = CShort(originalHeight * ratio)

        Dim bmPhoto As New Bitmap(CInt(Width), CInt(Height), PixelFormat.Format24bppRgb)
        bmPhoto.SetResolution(imgPhoto.HorizontalResolution, imgPhoto.VerticalResolution)

        Dim grPhoto As Graphics = Graphics.FromImage(bmPhoto)
        grPhoto.InterpolationMode = InterpolationMode.HighQualityBicubic

        grPhoto.DrawImage(imgPhoto, New Rectangle(xPlaceOnDest, yPlaceOnDest, destWidth, destHeight),
                          New Rectangle(xStart, yStart, originalWidth, originalHeight), GraphicsUnit.Pixel)
        grPhoto.Dispose()

        Return bmPhoto
    End Function
End Class
#End Region
