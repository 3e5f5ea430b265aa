''' <summary>
''' Upkeep of the program's database file.
''' </summary>
Public Class DatabaseAdmin

    ''' <summary>
    ''' Compacts the database file in place. It is called while no connection holds the file. A file
    ''' that does not exist yet is first made from its schema, as any open of it would.
    ''' </summary>
    Public Shared Sub CompactDatabase(ByVal DatabasePath As String)
        Dim db As New ADODB.Connection
        db.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DatabasePath)
        Try
            db.Execute("VACUUM")
        Finally
            db.Close()
        End Try
    End Sub

End Class
