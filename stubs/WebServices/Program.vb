' Stands in for the vendor's web-service servers for this program (README).
Module Program
    Sub Main(args As String())
    End Sub
End Module
