#Region "Usage"
'-------------BW----------------------------------------
'Color-To-Grayscale:
'negative(file)
'grayscale(file)
'Sepia(file)

'---------RGB--------------------------------------------
'Brightness adjustment:
'SetBrightness(file, 0.2)
'Contrast adjustment:
'SetContrast(file, 1.6)
'Translated value adjustment
'Translate(file, 50, 50, 50)

'---------HSV--------------------------------------------
'Saturation:
'SetSaturation(file, 0.0)

#End Region

Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

''' <summary>
''' Each method draws the adjusted pixels back onto the image it was given. It returns False on
''' failure instead of throwing.
''' </summary>
Public Class ImageColorTransforms
#Region "HSV"
    Public Function SetSaturation(ByVal img As Image, ByVal Saturation As Single) As Boolean
        'Values for saturation <1 results in a black & white (unsaturated) values
        'values for saturation >1 results in a highly saturated image

        Dim Blue, Red, Green As Single
        ' Despite their names, Green, Blue and Red fill matrix rows 0, 1 and 2, which weight red,
        ' green and blue input. Saturation 0 gives a grey image, and 1 gives the identity.
        Red = 1.0 - Saturation

        'The weights used for RGB rgb = (0.3086, 0.6094, 0.0820) seem fine to me 
        'but you can use other weights like rgb = (0.222, 0.707, 0.071) 
        'or any other weights you want.
        'All that is needed is for the three weights to sum 1... 
        '
        Green = 0.3086 * Red
        Blue = 0.6094 * Red
        Red = 0.082 * Red

        ' The 0.001 in the last row adds a tiny constant offset to each colour channel.
        Dim mx As ColorMatrix = New ColorMatrix(New Single()() _
                 {New Single() {Green + Saturation, Green, Green, 0, 0}, _
                  New Single() {Blue, Blue + Saturation, Blue, 0, 0}, _
                  New Single() {Red, Red, Red + Saturation, 0, 0}, _
                  New Single() {0, 0, 0, 1, 0}, _
                  New Single() {0.001F, 0.001F, 0.001F, 0, 1}})
        'These values give a more pleasing result.
        Return draw_adjusted_image(img, mx)
    End Function

#End Region

#Region "RGB"

    ''' <summary>
    ''' Adjusts image's contrast according to given contrast level.
    ''' </summary>
    ''' <remarks>This method uses the following transform matrix, 
    ''' where <i>c</i> is the contrast value in the range [0, 3]:
    ''' <pre>(c 0 0 0 0)
    '''    (0 c 0 0 0)
    '''    (0 0 c 0 0)
    '''    (0 0 0 1 0)
    '''    (t t t 0 1)
    ''' where t = (1-c)/2
    ''' </pre>
    ''' </remarks>
    Public Function SetContrast(ByVal img As Image, ByVal Contrast As Single) As Boolean
        'Contrast: in the following transform matrix, c is the contrast value in the range [0, 3]:
        'c 	0 	0 	0 	0
        '0 	c 	0 	0 	0
        '0 	0 	c 	0 	0
        '0 	0 	0 	1 	0
        't 	t 	t 	0 	1
        'where t = (1-c)/2.
        If Contrast < 0 Or Contrast > 3 Then Return False

        ' The midpoint stays fixed. With Contrast 2, t = -0.5, so 0.5 stays 0.5 and 0.75 becomes
        ' 2*0.75-0.5 = 1.0.
        Dim t As Single = (1.0F - Contrast) / 2.0F

        Dim mx As ColorMatrix = New ColorMatrix(New Single()() _
                 {New Single() {Contrast, 0, 0, 0, 0}, _
                  New Single() {0, Contrast, 0, 0, 0}, _
                  New Single() {0, 0, Contrast, 0, 0}, _
                  New Single() {0, 0, 0, 1, 0}, _
                  New Single() {t, t, t, 0, 1}})
        Return draw_adjusted_image(img, mx)
    End Function

    ''' <summary>
    ''' Adjusts image's brightness according to given brightness level.
    ''' </summary>
    ''' <remarks>This method uses the following transform matrix, where <i>b</i> is 
    ''' the brightness value in the range [-1, 1]. 
    ''' <pre>(1 0 0 0 0)
    '''    (0 1 0 0 0)
    '''    (0 0 1 0 0)
    '''    (0 0 0 1 0)
    '''    (b b b 0 1)
    ''' </pre>
    ''' </remarks>
    Public Function SetBrightness(ByVal img As Image, ByVal Brightness As Single) As Boolean
        ' Out-of-range values return False without touching the image.
        If Brightness < -1 Or Brightness > 1 Then Return False

        ' The last row adds b to each channel, so 0.2 turns a channel value of 0.5 into 0.7.
        Dim mx As ColorMatrix = New ColorMatrix(New Single()() _
                      {New Single() {1, 0, 0, 0, 0}, _
                       New Single() {0, 1, 0, 0, 0}, _
                       New Single() {0, 0, 1, 0, 0}, _
                       New Single() {0, 0, 0, 1, 0}, _
                       New Single() {Brightness, Brightness, Brightness, 0, 1}})
        Return draw_adjusted_image(img, mx)
    End Function

    ''' <summary>
    ''' adjusts image pixel colors by affine transform where
    ''' red, green, and blue color values in the input image are multiplied by
    ''' corresponding factors.
    ''' </summary>
    ''' <param name="img">image file</param>
    ''' <param name="red">factor for red</param>
    ''' <param name="green">factor for green</param>
    ''' <param name="blue">factor for blue</param>
    ''' <param name="alpha">factor for alpha transparency</param>
    ''' <returns>True if no error</returns>
    Public Function ColorLevelAdjust(ByVal img As Image, ByVal red As Single, ByVal green As Single, ByVal blue As Single, Optional ByVal alpha As Single = 1) As Boolean
        Dim r As Single = red
        Dim g As Single = green
        Dim b As Single = blue
        Dim a As Single = alpha

        Dim mx As ColorMatrix = New ColorMatrix(New Single()() _
         {New Single() {r, 0, 0, 0, 0}, _
          New Single() {0, g, 0, 0, 0}, _
          New Single() {0, 0, b, 0, 0}, _
          New Single() {0, 0, 0, a, 0}, _
           New Single() {0.001, 0.001, 0.001, 0, 1}})
        Return draw_adjusted_image(img, mx)
    End Function

    ''' <summary>
    ''' adjusts image pixel colors by affine transform where
    ''' red, green, and blue color values in the input image 
    ''' are increased by corresponding parameters.
    ''' </summary>
    ''' <param name="img">file</param>
    ''' <param name="red">amount of red to add [0, 255]</param>
    ''' <param name="green">amount of green to add [0, 255]</param>
    ''' <param name="blue">amount of blue to add [0, 255]</param>
    ''' <param name="alpha">amount of alpha transparency to add [0, 255]</param>
    ''' <returns>True if no error</returns>
    ''' <remarks>Input from 0-255 - internally divided by 255 to get a value between 0 and 1</remarks>
    Public Function Translate(ByVal img As Image, ByVal red As Single, ByVal green As Single, ByVal blue As Single, Optional ByVal alpha As Single = 0) As Boolean
        ' Inputs are on a 0-255 scale. For example, red 51 adds 0.2 to the red channel.
        Dim r As Single = red / 255
        Dim g As Single = green / 255
        Dim b As Single = blue / 255
        ' Here the alpha default of 0 adds nothing, so alpha is left unchanged.
        Dim a As Single = alpha / 255

        Dim mx As ColorMatrix = New ColorMatrix(New Single()() _
         {New Single() {1, 0, 0, 0, 0}, _
          New Single() {0, 1, 0, 0, 0}, _
          New Single() {0, 0, 1, 0, 0}, _
          New Single() {0, 0, 0, 1, 0}, _
           New Single() {r, g, b, a, 1}})

        Return draw_adjusted_image(img, mx)
    End Function

#End Region

#Region "BW"

    ''' <summary>
    ''' inverts image colors
    ''' </summary>
    ''' <remarks>
    ''' 		(-1  0  0  0 0)
    '''			(0 -1  0  0 0)
    '''			(0  0 -1  0 0)
    '''			(0  0  0  1 0)
    '''			(1  1  1  0 1)
    ''' </remarks>
    Public Function negative(ByVal img As Image) As Boolean
        Dim mx As ColorMatrix = New ColorMatrix(New Single()() _
                  {New Single() {-1, 0, 0, 0, 0}, _
                   New Single() {0, -1, 0, 0, 0}, _
                   New Single() {0, 0, -1, 0, 0}, _
                   New Single() {0, 0, 0, 1, 0}, _
                   New Single() {1, 1, 1, 0, 1}})
        Return draw_adjusted_image(img, mx)
    End Function

    ''' <summary>
    ''' grayscale image
    ''' </summary>
    ''' <remarks>grayscale, leaving the alpha value unchanged</remarks>
    Public Function grayscale(ByVal img As Image) As Boolean
        ' The weights sum to 1.0 (0.299+0.587+0.114), so white stays white.
        Dim mx As ColorMatrix = New ColorMatrix(New Single()() _
                  {New Single() {0.299, 0.299, 0.299, 0, 0}, _
                   New Single() {0.587, 0.587, 0.587, 0, 0}, _
                   New Single() {0.114, 0.114, 0.114, 0, 0}, _
                   New Single() {0, 0, 0, 1, 0}, _
                   New Single() {0, 0, 0, 0, 1}})
        Return draw_adjusted_image(img, mx)
    End Function

    Public Function Sepia(ByVal img As Image) As Boolean
        ' Row sums exceed 1, so white maps to about (1.351, 1.203, 0.937), and the red and green
        ' results clip at full value.
        Dim mx As ColorMatrix = New ColorMatrix(New Single()() _
                  {New Single() {0.393, 0.349, 0.272, 0, 0}, _
                   New Single() {0.769, 0.686, 0.534, 0, 0}, _
                   New Single() {0.189, 0.168, 0.131, 0, 0}, _
                   New Single() {0, 0, 0, 1, 0}, _
                   New Single() {0, 0, 0, 0, 1}})
        Return draw_adjusted_image(img, mx)
    End Function
#End Region

    Private Function draw_adjusted_image(ByVal img As Image, ByVal cm As ColorMatrix) As Boolean
        Try
            ' The pixels are copied first, so DrawImage reads from a separate bitmap while it
            ' writes onto img.
            Using bm As New Bitmap(img), ia As New ImageAttributes
            ia.SetColorMatrix(cm)

            Dim size As New Rectangle(0, 0, img.Width, img.Height)
            ' Graphics.FromImage throws for indexed pixel formats, which ends up returning False.
            Dim g As Graphics = Graphics.FromImage(img)
            g.DrawImage(bm, size, 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, ia)
            g.Dispose()
            End Using

            Return True
        Catch
            Return False
        End Try

    End Function

End Class
