' Records log entries either as rows with columns txtLog, dtTimeStamp and intLogType in
' tblLogging, or as text lines appended to a daily file. The three row-writing methods differ only
' in the intLogType value sent with the text and the current time. LogError writes the priority
' name followed by the message.
Option Strict On
Imports System.Web

Public Class cLog

   ''' <summary>
   ''' Values 0 to 3 are graded severities, while 10 to 12 and 100 are separate codes; LogError
   ''' writes the name, not the number.
   ''' </summary>
   Enum LogPriorityType
      Critical = 0
      Severe = 1
      Medium = 2
      Low = 3
      NetworkError = 10
      DalriRaError = 11
      DalriRaNoResponse = 12
      StartupLog = 100
   End Enum

   ''' <summary>
   ''' intLogType is 1 here, 2 in logMessage and 3 in logListingMessage; the affected-row count is
   ''' read into Results but not otherwise used.
   ''' </summary>
   Public Shared Sub logScheduled(ByVal logString As String)
      Dim Db As New cDatabase
      Db.UpdateInit()
      Db.UpdateAdd("txtLog", logString)
      Db.UpdateAdd("dtTimeStamp", Now())
      Db.UpdateAdd("intLogType", 1)
      Dim Results As Integer = Db.CreateWrite("tblLogging", "").RecordsAffected

   End Sub
   Public Shared Sub logMessage(ByVal logString As String)
      Dim Db As New cDatabase
      Db.UpdateInit()
      Db.UpdateAdd("txtLog", logString)
      Db.UpdateAdd("dtTimeStamp", Now())
      Db.UpdateAdd("intLogType", 2)
      Dim Results As Integer = Db.CreateWrite("tblLogging", "").RecordsAffected

   End Sub
   Public Shared Sub logListingMessage(ByVal logString As String)
      Dim Db As New cDatabase
      Db.UpdateInit()
      Db.UpdateAdd("txtLog", logString)
      Db.UpdateAdd("dtTimeStamp", Now())
      Db.UpdateAdd("intLogType", 3)
      Dim Results As Integer = Db.CreateWrite("tblLogging", "").RecordsAffected

   End Sub

   Public Shared Sub LogError(ByVal ErrorString As String, ByVal Priority As LogPriorityType)
      Dim fs As System.IO.FileStream
      Dim s As System.IO.StreamWriter
      ' Any failure, such as a missing c:\DalriRa\Log folder, is swallowed and the entry is lost,
      ' so logging never throws to the caller.
      Try
         ' The file name is Log followed by the four-digit year and a two-digit month and day
         ' (month 3 becomes 03), so each day has its own file; Append mode creates it if absent.
         fs = New System.IO.FileStream("c:\DalriRa\Log\Log" &
                                       Format(Now.Year, "00") &
                                       Format(Now.Month, "00") &
                                       Format(Now.Day, "00"), System.IO.FileMode.Append)
         s = New System.IO.StreamWriter(fs)
         ' Each line reads as the priority name, a colon and the message, e.g. Severe : disk full.
         s.WriteLine(Format(Priority.ToString & " : " & ErrorString))
         s.Close()
         fs.Close()
      Catch ex As Exception

      End Try

   End Sub
End Class
