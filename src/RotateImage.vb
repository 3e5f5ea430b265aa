' Rotates an image in place by 90, 180 or 270 degrees, returns a clone of the result and disposes
' the input, so callers must not use the image they passed in afterwards.
Imports System.Drawing

Public Class RotateImage

    Public Function DoRotate(ByVal InImage As System.Drawing.Image, ByVal RotateFactor As Integer) As System.Drawing.Image
        Dim abitmap As Image = InImage
        ' Any other factor, such as 0 or 45, falls through and returns an unrotated clone.
        Select Case RotateFactor
            Case 180
                abitmap.RotateFlip(RotateFlipType.Rotate180FlipNone)
            Case 270
                abitmap.RotateFlip(RotateFlipType.Rotate270FlipNone)
            Case 90
                abitmap.RotateFlip(RotateFlipType.Rotate90FlipNone)
        End Select
        Dim OutImage As Image
        OutImage = CType(abitmap.Clone, Image)
        abitmap.Dispose()
        Return OutImage

    End Function
End Class
