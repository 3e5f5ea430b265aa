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
        ' The system drive, where the program opens pictures by default (frmSelectPictures24).
        If Dir("c:\", vbDirectory) = "" Then MkDir("c:\")
        ' The pictures the installer put in c:\DalriRa\images for the search grid, as blank placeholders.
        If Dir("c:\DalriRa", vbDirectory) = "" Then MkDir("c:\DalriRa")
        If Dir("c:\DalriRa\images", vbDirectory) = "" Then MkDir("c:\DalriRa\images")
        For Each f As String In New String() {"watchnow.gif", "watchnowsel.gif", "bidnow.gif", "bin_15x54.gif", "blank_1x54.gif", "blank.jpg"}
            If Dir("c:\DalriRa\images\" & f) = "" Then
                Using b As New Drawing.Bitmap(16, 16)
                    Drawing.Graphics.FromImage(b).Clear(Drawing.Color.White)
                    b.Save("c:\DalriRa\images\" & f, If(f.EndsWith(".jpg"), Drawing.Imaging.ImageFormat.Jpeg, Drawing.Imaging.ImageFormat.Gif))
                End Using
            End If
        Next
    End Sub

End Module
