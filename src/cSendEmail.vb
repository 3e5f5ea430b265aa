' Sends HTML emails with high priority over SMTP to a fixed host, using credentials from
' application settings. The array overload sends a separate message per recipient and silently
' drops any error; the single-recipient overload reports failure through its Boolean result.
Imports System.Net

Public Class cSendEmail


  ''' <summary>
  ''' One message and one SmtpClient per address; an exception on any recipient stops the remaining
  ''' ones and is discarded, as is a Nothing fileList.
  ''' </summary>
  Public Sub SendEmailMessage(ByVal strFrom As String, ByVal strTo As String(), ByVal strSubject As String, ByVal strMessage As String, ByVal fileList As String())
    Try
      For Each sTo As String In strTo
        Using myMessage As New System.Net.Mail.MailMessage(New System.Net.Mail.MailAddress(strFrom.Trim), New System.Net.Mail.MailAddress(sTo))
        myMessage.BodyEncoding = System.Text.Encoding.Default
        myMessage.Subject = strSubject.Trim
        ' Subject and body are trimmed and the body gets a trailing CRLF before being sent as
        ' HTML.
        myMessage.Body = strMessage.Trim & vbCrLf
        myMessage.Priority = System.Net.Mail.MailPriority.High
        myMessage.IsBodyHtml = True
        For Each myfile As String In fileList
          ' Empty entries in fileList are skipped rather than treated as paths.
          If myfile <> "" Then
            myMessage.Attachments.Add(New System.Net.Mail.Attachment(myfile))
          End If
        Next
        Using myMailer As New System.Net.Mail.SmtpClient
        myMailer.Credentials = New NetworkCredential(My.Settings.SendEmailUserName, My.Settings.SendEmailPassword)
        myMailer.Host = "smtp.mailer.example"
        myMailer.Send(myMessage)
        End Using
        End Using
      Next
    Catch ex As Exception

    End Try

  End Sub

  ''' <summary>
  ''' Returns True unless any step throws, such as a malformed address, a missing attachment file or
  ''' a failed send.
  ''' </summary>
  Public Function SendEmailMessage(ByVal strFrom As String, ByVal strTo As String, ByVal strSubject As String, ByVal strMessage As String _
      , ByVal file As String) As Boolean
    Dim success As Boolean = True
    Try
      Using myMessage As New System.Net.Mail.MailMessage(New System.Net.Mail.MailAddress(strFrom.Trim), New System.Net.Mail.MailAddress(strTo))
      myMessage.BodyEncoding = System.Text.Encoding.Default
      myMessage.Subject = strSubject.Trim
      myMessage.Body = strMessage.Trim & vbCrLf
      myMessage.Priority = System.Net.Mail.MailPriority.High
      myMessage.IsBodyHtml = True
      If file <> "" Then
        myMessage.Attachments.Add(New System.Net.Mail.Attachment(file))
      End If
      Using myMailer As New System.Net.Mail.SmtpClient
      myMailer.Credentials = New NetworkCredential(My.Settings.SendEmailUserName, My.Settings.SendEmailPassword)
      myMailer.Host = "smtp.mailer.example"
      myMailer.Send(myMessage)
      End Using
      End Using
    Catch ex As Exception

      success = False
    End Try

    Return success


  End Function

End Class
