''' <summary>
''' Pairs a display name with an arbitrary value, so a list or combo control that shows each item's
''' ToString displays the name while the value travels in ItemData.
''' </summary>
Public Class ComboListBox
    Private sName As String
    Private iID As Object

    Sub New()
        sName = ""
        iID = 0
    End Sub
    Sub New(ByVal Name As String, ByVal ID As Object)
        sName = Name
        iID = ID
    End Sub
    Public Property Name() As String
        Get
            Return sName
        End Get
        Set(ByVal Value As String)
            sName = Value
        End Set
    End Property

    Public Property ItemData() As Object
        Get
            Return iID
        End Get
        Set(ByVal Value As Object)
            iID = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns only the name, which is empty after the parameterless constructor.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return sName
    End Function

End Class
