''' <summary>
''' Holds one attribute's text together with its integer identifier.
''' </summary>
Public Class cItemSpecifc
    Public attributeText As String

    Public attributeId As Integer
End Class
