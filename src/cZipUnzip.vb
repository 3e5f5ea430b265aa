' Turns a zip archive held in memory into the text of one file inside it. Each function writes the
' bytes to a .zip file through cFileIO, streams every entry out under an extraction folder, then
' reads back the folder plus filename plus .txt and returns its text. UnzipBinaryDest lets the
' caller choose the extraction folder and deletes any older zip of the same name first, while
' UnzipBinary extracts into the fixed temp folder itself. Both rely on EntryPath to keep every
' written entry inside the extraction folder.
Imports ICSharpCode.SharpZipLib.Zip
Imports System.IO
Class cZipUnzip

    Function UnzipBinaryDest(ByVal inbytes() As Byte, ByVal filename As String, ByVal ExtractDir As String) As String
        Dim RetStr As String = ""
        Dim FileIO As New cFileIO
        Dim outstream As FileStream = Nothing
        Dim zipfileName As String

        zipfileName = "c:\DalriRa\Temp\" & filename & ".zip"
        If File.Exists(zipfileName) Then Kill(zipfileName)

        ' WriteBinary's result replaces the path, and an empty result makes the function return an
        ' empty string before any zip is opened.
        zipfileName = FileIO.WriteBinary(inbytes, zipfileName)

        If zipfileName = "" Then
            Return ""
        End If

        Dim fs As New ZipInputStream(New FileStream(zipfileName, FileMode.Open, IO.FileAccess.Read))
        Dim entry As ZipEntry

        entry = fs.GetNextEntry()
        Directory.CreateDirectory(ExtractDir)

        Do Until entry Is Nothing

            Dim target As String = EntryPath(ExtractDir, entry.Name)
            If target Is Nothing Then
                ' entry lies outside the extraction folder; skip it
            ElseIf entry.IsDirectory Then
                Directory.CreateDirectory(target)
            Else
                Dim targetDir As String = Path.GetDirectoryName(target)
                If Not Directory.Exists(targetDir) Then
                    Directory.CreateDirectory(targetDir)
                End If

                outstream = New FileStream(target, FileMode.OpenOrCreate, IO.FileAccess.Write)

                Dim buffer(4096) As Byte
                Dim l As Integer = fs.Read(buffer, 0, 4096)
                Do While (l > 0)
                    outstream.Write(buffer, 0, l)
                    l = fs.Read(buffer, 0, 4096)
                Loop

                outstream.Close()
            End If

            ' A failure while reading the next entry header is treated as the end of the archive,
            ' so entries already written stay on disk and the text file is still read.
            Try
                entry = fs.GetNextEntry()
            Catch StexcZip As Exception
                entry = Nothing
            End Try

        Loop

        If Not fs Is Nothing Then fs.Close()
        If Not outstream Is Nothing Then outstream.Close()

        ' ExtractDir is joined by plain concatenation, so it needs a trailing separator for this
        ' path to fall inside it; the returned text comes from the extracted entry named filename
        ' plus .txt.
        Dim textfilename = ExtractDir & filename & ".txt"
        RetStr = FileIO.ReadText(textfilename)

        Return RetStr

    End Function

    Function UnzipBinary(ByVal inbytes() As Byte, ByVal filename As String) As String
        Dim RetStr As String = ""
        Dim FileIO As New cFileIO
        Dim textfilename As String
        Dim ExtractDir As String = "c:\DalriRa\Temp\"
        Dim outstream As FileStream = Nothing
        Dim zipfileName As String = ExtractDir & filename & ".zip"
        zipfileName = FileIO.WriteBinary(inbytes, zipfileName)

        If zipfileName = "" Then
            Return ""
        End If

        Dim fs As New ZipInputStream(New FileStream(zipfileName, FileMode.Open, IO.FileAccess.Read))
        Dim entry As ZipEntry

        entry = fs.GetNextEntry()
        Directory.CreateDirectory(ExtractDir)

        Do Until entry Is Nothing

            Dim target As String = EntryPath(ExtractDir, entry.Name)
            If target Is Nothing Then
                ' entry lies outside the extraction folder; skip it
            ElseIf entry.IsDirectory Then
                Directory.CreateDirectory(target)
            Else
                Dim targetDir As String = Path.GetDirectoryName(target)
                If Not Directory.Exists(targetDir) Then
                    Directory.CreateDirectory(targetDir)
                End If

                outstream = New FileStream(target, FileMode.OpenOrCreate, IO.FileAccess.Write)

                Dim buffer(4096) As Byte
                Dim l As Integer = fs.Read(buffer, 0, 4096)
                Do While (l > 0)
                    outstream.Write(buffer, 0, l)
                    l = fs.Read(buffer, 0, 4096)
                Loop

                outstream.Close()
            End If

            Try
                entry = fs.GetNextEntry()
            Catch StexcZip As Exception
                entry = Nothing
            End Try

        Loop

        If Not fs Is Nothing Then fs.Close()
        If Not outstream Is Nothing Then outstream.Close()

        textfilename = ExtractDir & filename & ".txt"
        RetStr = FileIO.ReadText(textfilename)

        Return RetStr

    End Function

    ''' <summary>
    ''' Normalises both paths to full form and appends a separator to the root so that a sibling
    ''' folder sharing the root's prefix cannot pass the check. For example, with base C:\Work\Out,
    ''' entry "a\b.txt" gives C:\Work\Out\a\b.txt and is kept, while "..\x.txt" resolves to
    ''' C:\Work\x.txt, fails the case-insensitive prefix test and returns Nothing.
    ''' </summary>
    Private Function EntryPath(ByVal baseDir As String, ByVal entryName As String) As String
        Dim root As String = Path.GetFullPath(baseDir)
        If Not root.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            root &= Path.DirectorySeparatorChar
        End If
        Dim target As String = Path.GetFullPath(Path.Combine(root, entryName))
        If Not target.StartsWith(root, StringComparison.OrdinalIgnoreCase) Then
            Return Nothing
        End If
        Return target
    End Function

End Class
