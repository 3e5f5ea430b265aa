''' <summary>
''' Declares the cRemoveFromWatchList class, which has no members or code.
''' </summary>
Public Class cRemoveFromWatchList

End Class
