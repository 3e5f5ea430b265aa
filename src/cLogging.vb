Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

''' <summary>
''' The progress log of a session (which step of a listing ran last) and the error report: the
''' database and that log zipped together and sent to the vendor's debug-logging service.
''' </summary>
Public Class cLogging
    Private Const LogFile As String = "c:\DalriRa\Log\ProgressLog.txt"
    Private Shared ReadOnly LogLock As New Object

    ''' <summary>
    ''' Starts the log afresh for this session. Runs once the database is up to date.
    ''' </summary>
    Public Shared Sub startLog()
        WriteLine("Log started " & Now.ToString & " - " & My.Application.Info.Version.ToString, FileMode.Create)
    End Sub

    Public Shared Sub LogProgress(ByVal msg As String)
        WriteLine(Now.ToString & " : " & msg, FileMode.Append)
    End Sub

    ''' <summary>
    ''' A failed write loses the line; logging never stops the program.
    ''' </summary>
    Private Shared Sub WriteLine(ByVal line As String, ByVal mode As FileMode)
        SyncLock LogLock
            Try
                Using s As New StreamWriter(New FileStream(LogFile, mode))
                    s.WriteLine(line)
                End Using
            Catch ex As Exception
            End Try
        End SyncLock
    End Sub

    ''' <summary>
    ''' Zips a copy of the database with the progress log and uploads it. Returns the zip's name, or
    ''' "" when anything failed.
    ''' </summary>
    Public Shared Function copyDatabaseAndZip() As String
        Dim remoteName As String = CurrentUserName & "_" & Format(Now, "yyyyMMddHHmmss") & ".zip"
        Dim zipname As String = "c:\DalriRa\Temp\" & remoteName
        Dim dbCopy As String = "c:\DalriRa\Temp\dalrira.mdb"
        Try
            ' The copy is zipped, so the open database file is only read once.
            File.Copy([Global].DatabaseDir & "\dalrira.mdb", dbCopy, True)
            Using zip As New ZipOutputStream(File.Create(zipname))
                AddToZip(zip, dbCopy, "dalrira.mdb")
                SyncLock LogLock
                    If File.Exists(LogFile) Then AddToZip(zip, LogFile, "ProgressLog.txt")
                End SyncLock
            End Using
            File.Delete(dbCopy)

            Dim ws As New DebugLogging.Service1
            ws.UploadDebugData(File.ReadAllBytes(zipname), remoteName)
        Catch ex As Exception
            cLog.LogError("copyDatabaseAndZip " & ex.Message, cLog.LogPriorityType.Medium)
            Return ""
        End Try
        Return zipname
    End Function

    Private Shared Sub AddToZip(ByVal zip As ZipOutputStream, ByVal filename As String, ByVal entryName As String)
        zip.PutNextEntry(New ZipEntry(entryName))
        Dim data As Byte() = File.ReadAllBytes(filename)
        zip.Write(data, 0, data.Length)
        zip.CloseEntry()
    End Sub
End Class
