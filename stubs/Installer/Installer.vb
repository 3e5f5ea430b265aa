' Stands in for the program's installer (README): as the installer once did, it puts an empty database in the
' folder the program copies its working database from (c:\DalriRaData, a name in the working folder here).
' The ADODB stand-in creates the file from the schema when it is first opened.
Module Installer

    Sub Main()
        Dim path As String = "c:\DalriRaData\dalrira.mdb"
        If Dir("c:\DalriRaData", vbDirectory) = "" Then MkDir("c:\DalriRaData")
        If Dir(path) = "" Then
            Dim cnn As New ADODB.Connection
            cnn.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path)
            cnn.Close()
        End If
    End Sub

End Module
