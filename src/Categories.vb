''' <summary>
''' Pairs a category name with a numeric ID, both settable through the constructor or the
''' properties; ToString returns the name alone, so the ID never appears in text.
''' </summary>
Public Class Categories

    Private mCatName As String
    Private mCatID As Long

    Public Sub New(ByVal CatName As String, ByVal CatID As Long)
        Me.mCatName = CatName
        Me.mCatID = CatID
    End Sub

    Public Property catname() As String
        Get
            Return mCatName
        End Get
        Set(ByVal value As String)
            mCatName = value
        End Set
    End Property

    ''' <summary>
    ''' The ID is stored exactly as given, with no check for zero, negative or duplicate values.
    ''' </summary>
    Public Property catid() As Long
        Get
            Return mCatID
        End Get
        Set(ByVal value As Long)
            mCatID = value
        End Set
    End Property

    ''' <summary>
    ''' List controls display the category name through ToString.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return mCatName
    End Function

End Class
