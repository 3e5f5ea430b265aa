''' <summary>
''' Thin wrapper over a KFTP.FTP instance created with the object, passing each call through and
''' returning the library's success flag. Connect must succeed before the directory and file calls
''' are useful.
''' </summary>
Public Class FTP
    Private WithEvents myFTP As KFTP.FTP = New KFTP.FTP

    Public Function Connect(ByVal ServerName As String, ByVal PortNumber As Integer, ByVal UserName As String, ByVal Password As String) As Boolean
        Connect = myFTP.ConnectToServer(ServerName, PortNumber, 0, UserName, Password)
    End Function
    Public Sub CloseConnection()
        myFTP.CloseConnection()
    End Sub
    Public Function CreateDir(ByVal dirpath As String) As Boolean
        CreateDir = myFTP.CreateDirectory(dirpath)
    End Function
    Public Function SetWorkingDir(ByVal dirpath As String) As Boolean
        SetWorkingDir = myFTP.SetWorkingDir(dirpath)
    End Function
    Public Function PutFile(ByVal strFile As String, ByVal fpath As String) As Boolean
        ' Only the bare file name of the second argument reaches the library.
        PutFile = myFTP.PutFile(strFile, StripFilename(fpath))
    End Function
    Public Function GetFile(ByVal fpath As String, ByVal strFile As String) As Boolean
        GetFile = myFTP.GetFile(fpath, StripFilename(strFile))
    End Function
    Private Function StripFilename(ByVal strFullName As String) As String
        ' A backslash takes precedence over a slash. InStrRev is 1-based and Substring is 0-based,
        ' so "dir\file.txt" gives "file.txt". With no separator at all, the whole string is
        ' returned.
        If InStrRev(strFullName, "\") > 0 Then
            Return strFullName.Substring(InStrRev(strFullName, "\"))
        End If
        Return strFullName.Substring(InStrRev(strFullName, "/"))
    End Function

End Class
