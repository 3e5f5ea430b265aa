' Stand-in for the KFTP library, which no registry serves (README): the FTP calls that ftp.vb makes,
' done through System.Net's FtpWebRequest. Each call is its own request; the server, login and
' working folder are kept between them.
Imports System.IO
Imports System.Net

Namespace KFTP

    Public Class FTP

        Private m_Server As String
        Private m_Port As Integer
        Private m_Timeout As Integer
        Private m_Login As NetworkCredential
        Private m_Dir As String = "/"

        ''' <summary>Timeout is in milliseconds; 0 keeps FtpWebRequest's own. Connects by listing the root folder.</summary>
        Public Function ConnectToServer(ByVal Server As String, ByVal Port As Integer, ByVal Timeout As Integer, ByVal UserName As String, ByVal Password As String) As Boolean
            m_Server = Server
            m_Port = Port
            m_Timeout = Timeout
            m_Login = New NetworkCredential(UserName, Password)
            m_Dir = "/"
            Return Run("", WebRequestMethods.Ftp.ListDirectory)
        End Function

        Public Sub CloseConnection()
            m_Server = Nothing
        End Sub

        Public Function CreateDirectory(ByVal DirPath As String) As Boolean
            Return Run(DirPath, WebRequestMethods.Ftp.MakeDirectory)
        End Function

        Public Function SetWorkingDir(ByVal DirPath As String) As Boolean
            Dim d As String = Resolve(DirPath)
            If Not d.EndsWith("/") Then d &= "/"
            Dim old As String = m_Dir
            m_Dir = d
            If Run("", WebRequestMethods.Ftp.ListDirectory) Then Return True
            m_Dir = old
            Return False
        End Function

        ''' <summary>Uploads the local file under RemoteName in the working folder.</summary>
        Public Function PutFile(ByVal LocalPath As String, ByVal RemoteName As String) As Boolean
            If Not File.Exists(LocalPath) Then Return False
            Return Run(RemoteName, WebRequestMethods.Ftp.UploadFile, LocalPath)
        End Function

        ''' <summary>Downloads RemotePath into the local file LocalName.</summary>
        Public Function GetFile(ByVal RemotePath As String, ByVal LocalName As String) As Boolean
            Return Run(RemotePath, WebRequestMethods.Ftp.DownloadFile, LocalName)
        End Function

        Private Function Resolve(ByVal p As String) As String
            p = p.Replace("\", "/")
            If p.StartsWith("/") Then Return p
            Return m_Dir & p
        End Function

        Private Function Run(ByVal RemotePath As String, ByVal Method As String, Optional ByVal LocalFile As String = Nothing) As Boolean
            If m_Server Is Nothing Then Return False
            Try
                Dim req As FtpWebRequest = CType(WebRequest.Create("ftp://" & m_Server & ":" & m_Port & Resolve(RemotePath)), FtpWebRequest)
                req.Method = Method
                req.Credentials = m_Login
                If m_Timeout > 0 Then req.Timeout = m_Timeout
                If Method = WebRequestMethods.Ftp.UploadFile Then
                    Using src As FileStream = File.OpenRead(LocalFile), dst As Stream = req.GetRequestStream()
                        src.CopyTo(dst)
                    End Using
                End If
                Using resp As FtpWebResponse = CType(req.GetResponse(), FtpWebResponse)
                    If Method = WebRequestMethods.Ftp.DownloadFile Then
                        Using src As Stream = resp.GetResponseStream(), dst As FileStream = File.Create(LocalFile)
                            src.CopyTo(dst)
                        End Using
                    End If
                End Using
                Return True
            Catch ex As WebException
                Return False
            Catch ex As IOException
                Return False
            End Try
        End Function

    End Class

End Namespace
