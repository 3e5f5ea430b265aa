Imports System.IO

''' <summary>
''' Holds one reader and one writer. Open each before reading or writing, because the streams are
''' Nothing until then.
''' </summary>
Public Class FileAccess

#Region "Instance variables "
    Private sw As StreamWriter
    Private sr As StreamReader
    Private fsw As FileStream
    Private fsr As FileStream
#End Region

    ' <summary>
    ' Open a file for reading on disk
    ' </summary>
    ' <remarks></remarks>
    Public Sub OpenFileRead(ByVal Filename As String)

        ' FileMode.Open throws if the file does not exist.
        fsr = New FileStream(Filename, FileMode.Open, IO.FileAccess.Read) 'MODULE CODE: FILE OPERATION 
        sr = New StreamReader(fsr)
        sr.BaseStream.Seek(0, SeekOrigin.Begin)

    End Sub

    ' <summary>
    ' Open a file for writing. If the file does not exist, 
    ' it will create one.
    ' </summary>
    ' <remarks></remarks>
    Public Sub OpenFileWrite(ByVal Filename As String)
        'Create and OPEN the output stream
        fsw = New FileStream(Filename, FileMode.Append, IO.FileAccess.Write)  'CREATE FILE
        ' Append mode creates a missing file and writes after any existing content.
        sw = New StreamWriter(fsw)
    End Sub

    ' <summary>
    ' Closes the file from reading.
    ' </summary>
    ' <remarks></remarks>
    Public Sub CloseReadFile()
        'Close reading stream
        fsr.Close()
    End Sub

    ' <summary>
    ' Closes the file from writing.
    ' </summary>
    ' <remarks></remarks>
    Public Sub CloseWriteFile()
        'Close writing stream
        sw.Close()
        ' Closing the StreamWriter already closes the stream beneath it.
        fsw.Close()
    End Sub

    ' <summary>
    ' Reads from the File
    ' </summary>
    ' <remarks></remarks>
    Public Function ReadToEnd() As String
        Dim ReadString As String
        'Read entire text file and store its content
        ReadString = sr.ReadToEnd
        Return ReadString
    End Function

    ' <summary>
    ' Reads data from the open file.
    ' </summary>
    ' <remarks></remarks>
    Public Function ReadFromFile() As String
        Dim ReadString As String
        'Read a line of text
        ReadString = sr.ReadLine

        ' Returns Nothing once the end of the file is reached.
        Return ReadString
    End Function

    ' <summary>
    ' Writes the specified string to the file.
    ' </summary>
    ' <param name="WriteStr">The string to write.</param>
    ' <remarks></remarks>
    Public Sub WriteToFile(ByVal WriteStr As String)
        'Write a line of text
        sw.WriteLine(WriteStr)
    End Sub
End Class
