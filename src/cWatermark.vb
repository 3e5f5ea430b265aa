' Draws the string from CurrentUserName as a translucent text watermark across the top-left of an
' image, sized so the text spans about half the image width, with a dark shadow offset by 2 pixels
' beneath it. Both public methods follow the same steps: measure at 14 points, rescale the font,
' draw the shadow, then draw the text. They differ only in brush colors. Both draw nothing when
' the string is empty and swallow any exception.
Imports System.Drawing.Graphics
Imports System.Drawing

Public Class cWatermark

    Private Function GetWatermarkString() As String
        Return CurrentUserName
    End Function

    Public Sub WatermarkImage(ByRef inImage As System.Drawing.Image)

        Try
            Dim inGraphics As System.Drawing.Graphics

            Dim fontName As String = "Verdana"
            Dim inRectWidth As Single
            Dim inFont As Font
            Dim textSize As SizeF
            Dim widthInPoints As Single
            Dim fontSize As Single

            Dim watermarkString As String = GetWatermarkString()

            ' In Visual Basic, Nothing compared with "" is equal, so a Nothing name also skips
            ' drawing.
            If watermarkString = "" Then
                Exit Sub
            End If

            ' FromImage throws for some images, such as indexed-pixel formats; the Catch below
            ' then leaves the image unchanged.
            inGraphics = System.Drawing.Graphics.FromImage(inImage)
            inFont = New Font(fontName, 14, FontStyle.Bold)

            inRectWidth = CType((inImage.Width * 0.5), Single)

            'get current string size
            textSize = inGraphics.MeasureString(watermarkString, inFont)

            ' This gives the text width per point of font size. For example, an 800-pixel image
            ' gives inRectWidth 400. If the text measures 140 at 14 points, widthInPoints is 10
            ' and the new fontSize is 40, so the text is about 400 wide.
            widthInPoints = textSize.Width / inFont.SizeInPoints

            'get new font size
            fontSize = inRectWidth / widthInPoints

            'create new font
            inFont.Dispose()
            inFont = New Font(fontName, fontSize, FontStyle.Bold)

            'draw shadow string
            Using shadowBrush As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(32, 0, 0, 0))
                ' The shadow is drawn first so that the text drawn at (0,0) lies over it.
                inGraphics.DrawString(watermarkString, inFont, shadowBrush, 2, 2)
            End Using

            'draw watermark string
            Using textBrush As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(32, 255, 255, 255))
                inGraphics.DrawString(watermarkString, inFont, textBrush, 0, 0)
            End Using

            inFont.Dispose()
            inGraphics.Dispose()

        Catch ex As Exception
            ' Do nothing
        End Try

    End Sub

    ''' <summary>
    ''' This matches WatermarkImage except for the brushes: alpha 100 instead of 32, and red text
    ''' instead of white, so the mark is much more visible.
    ''' </summary>
    Public Sub brightWatermarkImage(ByRef inImage As System.Drawing.Image)

        Try
            Dim inGraphics As System.Drawing.Graphics

            Dim fontName As String = "Verdana"
            Dim inRectWidth As Single
            Dim inFont As Font
            Dim textSize As SizeF
            Dim widthInPoints As Single
            Dim fontSize As Single

            Dim watermarkString As String = GetWatermarkString()

            If watermarkString = "" Then
                Exit Sub
            End If

            inGraphics = System.Drawing.Graphics.FromImage(inImage)
            inFont = New Font(fontName, 14, FontStyle.Bold)

            inRectWidth = CType((inImage.Width * 0.5), Single)

            'get current string size
            textSize = inGraphics.MeasureString(watermarkString, inFont)

            widthInPoints = textSize.Width / inFont.SizeInPoints

            'get new font size
            fontSize = inRectWidth / widthInPoints

            'create new font
            inFont.Dispose()
            inFont = New Font(fontName, fontSize, FontStyle.Bold)

            'draw shadow string
            Using shadowBrush As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(100, 0, 0, 0))
                inGraphics.DrawString(watermarkString, inFont, shadowBrush, 2, 2)
            End Using

            'draw watermark string
            Using textBrush As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(100, 255, 0, 0))
                inGraphics.DrawString(watermarkString, inFont, textBrush, 0, 0)
            End Using

            inFont.Dispose()
            inGraphics.Dispose()

        Catch ex As Exception
            ' Do nothing
        End Try

    End Sub

End Class
