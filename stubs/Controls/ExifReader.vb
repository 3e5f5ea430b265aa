' Stand-in for the ExifReader class that the program used without its source (README): reads the EXIF
' orientation tag (0x0112) of the bitmap it is given through the image's PropertyItems.
Imports System.Drawing

Public Class ExifReader

    ' The EXIF 0x0112 values 1 to 8; Undefined (9) when the image has no such tag.
    Public Enum Orientations
        TopLeft = 1
        TopRight = 2
        BottomRight = 3
        BottomLeft = 4
        LeftTop = 5
        RightTop = 6
        RightBottom = 7
        LftBottom = 8
        Undefined = 9
    End Enum

    Private m_Orientation As Orientations = Orientations.Undefined

    Public Sub New(ByVal bmp As Bitmap)
        Const TagOrientation As Integer = &H112
        If bmp Is Nothing OrElse Array.IndexOf(bmp.PropertyIdList, TagOrientation) < 0 Then Exit Sub
        Dim v() As Byte = bmp.GetPropertyItem(TagOrientation).Value
        If v Is Nothing OrElse v.Length < 2 Then Exit Sub
        Dim o As Integer = BitConverter.ToUInt16(v, 0)
        If o >= 1 And o <= 8 Then m_Orientation = CType(o, Orientations)
    End Sub

    Public ReadOnly Property Orientation() As Orientations
        Get
            Return m_Orientation
        End Get
    End Property

End Class
