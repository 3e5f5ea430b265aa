Imports System.IO.Compression
Imports System.IO
''' <summary>
''' GZip helpers working on whole files held in memory.
''' </summary>
Public Class cZipUtil

    '   function to compress a file by using GZip and creating a new compressed file
    Public Sub CompressFile(ByVal sourceFile As String, _
                            ByVal destinationFile As String)
        ' Fails before any file is opened or created.
        If Not File.Exists(sourceFile) Then
            Throw New FileNotFoundException()
        End If
        Dim b As Byte() = Nothing
        Dim sourceStream As FileStream = Nothing
        Dim destinationStream As FileStream = Nothing
        Dim compressedStream As GZipStream = Nothing
        Try
            ' Create a FileStream for the source file.
            sourceStream = New FileStream(sourceFile, _
                            FileMode.Open, IO.FileAccess.Read, FileShare.Read)

            ' Create a byte array of the file length and write the file to memory.
            b = New Byte(CInt(sourceStream.Length) - 1) {}
            ' The whole file is read in one call. CInt limits this to files under 2 GB.
            Dim n As Integer = sourceStream.Read(b, 0, b.Length)

            ' Create a FileStream for the target GZip Compressed File
            destinationStream = New FileStream(destinationFile, _
                     FileMode.OpenOrCreate, IO.FileAccess.Write)

            ' Create  a GZipStream for compressing
            compressedStream = New GZipStream(destinationStream, _
                              CompressionMode.Compress, True)
            ' Compress the buffered file steam b by using 
            ' GZipStream and write  result to completedStream.
            compressedStream.Write(b, 0, b.Length)
        Catch exc As ApplicationException
            ' Only ApplicationException is reported here. IO errors pass to the caller after the
            ' streams close.
            MessageBox.Show(exc.Message, "An Error occured during compression", _
                          MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Finally
            If Not (sourceStream Is Nothing) Then
                sourceStream.Close()
            End If
            ' The GZipStream was opened with leaveOpen True, so it must close first to flush its
            ' footer into destinationStream.
            If Not (compressedStream Is Nothing) Then
                compressedStream.Close()
            End If
            If Not (destinationStream Is Nothing) Then
                destinationStream.Close()
            End If
        End Try
    End Sub

    ' function to decompress a file compressed by using 
    ' GZipStream.
    Public Sub DecompressFile(ByVal sourceFile As String, _
                              ByVal destinationFile As String)
        If Not File.Exists(sourceFile) Then
            Throw New FileNotFoundException()
        End If

        Dim sourceStream As FileStream = Nothing
        Dim destinationStream As FileStream = Nothing
        Dim decompressedStream As GZipStream = Nothing
        Dim Quadbytes As Byte() = Nothing
        Try
            ' Create a FileStream for the compressed source file.
            sourceStream = New FileStream(sourceFile, FileMode.Open)
            decompressedStream = New GZipStream(sourceStream, _
                               CompressionMode.Decompress, True)
            ' Create a Byte array.
            Quadbytes = New Byte(4) {}
            ' obtain the uncompressed file size
            ' (Quadbyte that is always at the end of a gzipped file
            ' and points to the original file size)
            Dim positionPointer As Integer = CInt(sourceStream.Length) - 4
            ' The last four bytes of a gzip file hold the uncompressed size modulo 2^32,
            ' little-endian. A 1,000-byte original ends with E8 03 00 00.
            sourceStream.Position = positionPointer
            sourceStream.Read(Quadbytes, 0, 4)
            ' The GZipStream has not read yet, so rewinding lets it start at the header.
            sourceStream.Position = 0
            Dim fileSize As Integer = BitConverter.ToInt32(Quadbytes, 0)
            ' create an array with a extra 100 bytes space in memory
            ' in order to transfer the uncompressed file.
            Dim decompressedByte As Byte() = New Byte(fileSize + 100) {}

            ' readIterations is the write offset into the buffer. For fileSize 1000 the buffer has
            ' 1101 bytes, so a 100-byte read from offset 1000 still fits.
            Dim readIterations As Integer = 0
            Dim numBytesReadTotal As Integer = 0

            Do
                Dim numBytesRead As Integer = decompressedStream.Read(decompressedByte, _
                                        readIterations, 100)
                If numBytesRead = 0 Then
                    Exit Do
                End If
                ' Sum total amount of bytes
                numBytesReadTotal += numBytesRead
                ' Used for the displacement when reading to the memory. 
                readIterations += numBytesRead
            Loop

            ' Create truncates any existing destination. It is opened only after the whole input
            ' is decompressed.
            destinationStream = New FileStream(destinationFile, FileMode.Create)
            ' write the decompressed file to the file stream
            destinationStream.Write(decompressedByte, 0, numBytesReadTotal)
            destinationStream.Flush()
        Catch exc As ApplicationException
            MessageBox.Show(exc.Message, "An Error occured during compression", _
                           MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Finally
            If Not (sourceStream Is Nothing) Then
                sourceStream.Close()
            End If
            If Not (decompressedStream Is Nothing) Then
                decompressedStream.Close()
            End If
            If Not (destinationStream Is Nothing) Then
                destinationStream.Close()
            End If
        End Try
    End Sub

End Class
