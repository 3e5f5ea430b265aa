Imports System.Text
Imports System.Net
Imports System.IO

''' <summary>
''' Downloads files into a fixed thumbnail folder and reads web content as text. The events are
''' Shared, so every handler sees every download.
''' </summary>
Public Class WebRetrieve
    ''' <summary>
    ''' BuildOutFilename adds a trailing backslash if this value lacks one.
    ''' </summary>
    Private Shared m_target As Object = "c:\DalriRa\Thumbs"

    Public Shared Event startDownload(ByVal file As String)
    Public Shared Event downProgress(ByVal progress As Long)
    Public Shared Event endDownload(ByVal file As String)

    Public Shared Function DownFile(ByVal fileURL As String) As String

        ' Creates a Loader Stream, which will BE 
        ' the file you're saving

        Dim loadStream As FileStream = Nothing
        Dim myStream As Stream = Nothing

        ' Raised before the request is made, so listeners see it even when the request fails.
        RaiseEvent startDownload(fileURL)

        Try
            Dim myHttpWebRequest As HttpWebRequest = CType(HttpWebRequest.Create(fileURL), HttpWebRequest)
            Dim myHttpWebResponse As HttpWebResponse = CType(myHttpWebRequest.GetResponse, HttpWebResponse)
            myStream = myHttpWebResponse.GetResponseStream()

            ' An upper bound of 100000 gives 100001 elements; the body is read through this buffer
            ' in chunks and gathered in msData before being written to disk.
            Dim bBuffer(100000) As Byte
            Dim msData As New MemoryStream()
            Dim iBytesToRead As Integer
            Dim iTotalBytesRead As Integer
            Dim iBytesRead As Integer

            ' This While Loop reads all the incoming information

            iBytesToRead = bBuffer.Length()
            iTotalBytesRead = 0

            While iBytesToRead > 0

                ' Read may return fewer bytes than asked. Each chunk is appended to msData,
                ' until the stream ends.
                iBytesRead = myStream.Read(bBuffer, 0, iBytesToRead)
                If iBytesRead = 0 Then
                    Exit While
                End If
                msData.Write(bBuffer, 0, iBytesRead)
                iTotalBytesRead += iBytesRead
            End While

            ' FileMode.Create overwrites any earlier file with the same name.
            loadStream = New FileStream(BuildOutFilename(fileURL), FileMode.Create, IO.FileAccess.Write)
            loadStream.Write(msData.GetBuffer(), 0, iTotalBytesRead)

            ' On success the result is set here and endDownload is raised after the Finally block
            ' closes both streams.
            DownFile = BuildOutFilename(fileURL)

        Catch

        Finally


            If Not myStream Is Nothing Then
                myStream.Close()
            End If

            If Not loadStream Is Nothing Then
                loadStream.Close()
            End If

        End Try

        ' This line is reached on success and after an exception; after an exception the function returns Nothing.
        RaiseEvent endDownload(fileURL)

    End Function

    Public Shared Function BuildOutFilename(ByVal FileURL As String) As String
        Dim sBSlash As New StringBuilder()
        Dim nSlash As Integer
        Dim nBackSlash As Integer
        Dim sFile As String

        sBSlash.Append(m_target)

        If Right(m_target, 1) <> "\" Then
            sBSlash.Append("\")
        End If

        nSlash = InStrRev(FileURL, "/", FileURL.Length, CompareMethod.Text)
        nBackSlash = InStrRev(FileURL, "\", FileURL.Length, CompareMethod.Text)
        sFile = Mid(FileURL, Math.Max(nSlash, nBackSlash) + 1)
        sBSlash.Append(sFile)

        Return sBSlash.ToString()
    End Function

    Public Shared Function RetrievePicture(ByVal infile As String) As String

        Try

            Dim request As HttpWebRequest = CType(WebRequest.Create(infile), HttpWebRequest)
            Using response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                Dim s As Stream = response.GetResponseStream()

                ' The body is decoded as text with the reader's default encoding. On an error a
                ' message is shown and Nothing is returned.
                Using sr As New StreamReader(s)

                    RetrievePicture = sr.ReadToEnd()
                End Using
            End Using

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cWebRetrieve.RetrievePicture", MsgBox2.MsgType.ProgramError)

        End Try

    End Function

End Class
