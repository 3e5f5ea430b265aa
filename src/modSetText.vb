''' <summary>
''' Fills message templates and sends mail. cSetText reads and saves templates in the SetText table.
''' Its ReplaceSetText swaps {TO}, {ITEMID} and {ITEMTITLE} for MailContext values and the other
''' brace placeholders for fields of a ContactInfo row, so MailContext must be set before that call.
''' cSMTP loads sender and SMTP settings from ContactInfo into the shared EmailSettings. Its Send
''' delivers one message through System.Web.Mail on a fixed port with basic authentication, and
''' reports the outcome as a string rather than throwing.
''' </summary>
Public Class cSetText
    ''' <summary>
    ''' Holds one ContactInfo row, each column passed through DisplayString, for use by
    ''' ReplaceSetText.
    ''' </summary>
    Private Structure ContactInfoType
        'Contact Info
        Dim Address1 As String
        Dim Address2 As String
        Dim Address3 As String
        Dim City As String
        Dim State As String
        Dim ZipCode As String
        Dim Country As String
        Dim Telephone As String
        Dim Fax As String
        Dim eMail As String
        Dim Skype As String
        Dim ChequePayableTo As String
        Dim CompanyName As String
        Dim ContactName As String
    End Structure
    ''' <summary>
    ''' Positions match SetTextArray, so SetTextArray(SetTextType.s_CITY) is "{CITY}"; both lists
    ''' have 17 entries in the same order and must change together.
    ''' </summary>
    Public Enum SetTextType
        s_TO
        s_ITEMID
        s_ITEMTITLE
        s_ADDRESS1
        s_ADDRESS2
        s_ADDRESS3
        s_CITY
        s_STATE
        s_ZIPCODE
        s_COUNTRY
        s_TELEPHONE
        s_FAX
        s_EMAIL
        s_SKYPE
        s_CHEQUEPAYABLETO
        s_CONTACTNAME
        s_COMPANYNAME
    End Enum
    ''' <summary>
    ''' Supplies the sender, item id, item title and user id that ReplaceSetText reads; it must be
    ''' assigned before that call.
    ''' </summary>
    Public MailContext As cMyMessages.MailContextType = Nothing
    Public SetTextArray As String() = New String() {"{TO}", "{ITEMID}", "{ITEMTITLE}", "{ADDRESS1}", "{ADDRESS2}", _
        "{ADDRESS3}", "{CITY}", "{STATE}", "{ZIPCODE}", "{COUNTRY}", "{TELEPHONE}", _
        "{FAX}", "{EMAIL}", "{SKYPE}", "{CHEQUEPAYABLETO}", "{CONTACTNAME}", "{COMPANYNAME}"}
    ''' <summary>
    ''' These three lookups each read one column of the SetText row whose SetTextId equals id.
    ''' </summary>
    Shared Function GetSetTextForId(ByVal id As Long) As String
        Dim db As New cDatabase
        Return db.GetDBValue("SetText", "SetText", "SetTextId=" & _
            id.ToString)
    End Function
    Shared Function GetSetTextNameForId(ByVal id As Long) As String
        Dim db As New cDatabase
        Return db.GetDBValue("SetText", "SetTextName", "SetTextId=" & _
            id.ToString)
    End Function
    Shared Function GetSetTextSubjectForId(ByVal id As Long) As String
        Dim db As New cDatabase
        Return db.GetDBValue("SetText", "SetTextSubject", "SetTextId=" & _
            id.ToString)
    End Function
    ''' <summary>
    ''' Writes memSetText and intSetTextId through UpdateOrCreateWrite, filtered on intSetTextId
    ''' equal to index.
    ''' </summary>
    Sub SaveSetText(ByVal SetText As String, ByVal index As Integer)
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("memSetText", SetText)
        db.UpdateAdd("intSetTextId", index)
        db.UpdateOrCreateWrite("SetText", "intSetTextId=" & index.ToString)
    End Sub
    Function GetSetText(ByVal index As Integer) As String
        Dim db As New cDatabase
        Return db.GetDBValue("SetText", "SetText", "SetTextId=" & index.ToString)
    End Function
    ''' <summary>
    ''' Refilled by LoadContactInfo on every ReplaceSetText call.
    ''' </summary>
    Dim ContactInfo As ContactInfoType
    Private Sub LoadContactInfo(ByVal AccountId As Integer)
        ' A fresh structure is assigned first, so no values from an earlier call carry over when
        ' the query finds no row.
        ContactInfo = New ContactInfoType
        Dim rs As ADODB.Recordset
        ' Selects the ContactInfo row with ContactId 0 over the shared connection cnn; only the
        ' first returned row is read.
        Dim sSQL As String = "Select * from ContactInfo where ContactInfo.ContactId=" & "0" & " "

        rs = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rs.Open(sSQL)
        If Not rs.EOF Then
            With ContactInfo
                .Address1 = DisplayString(rs.Fields("Address1").Value)
                .Address2 = DisplayString(rs.Fields("Address2").Value)
                .Address3 = DisplayString(rs.Fields("Address3").Value)
                .ChequePayableTo = DisplayString(rs.Fields("ChequePayableTo").Value)
                .City = DisplayString(rs.Fields("City").Value)
                .CompanyName = DisplayString(rs.Fields("CompanyName").Value)
                .ContactName = DisplayString(rs.Fields("ContactName").Value)
                .Country = DisplayString(rs.Fields("Country").Value)
                .eMail = DisplayString(rs.Fields("eMail").Value)
                .Fax = DisplayString(rs.Fields("Fax").Value)
                .Skype = DisplayString(rs.Fields("Skype").Value)
                .State = DisplayString(rs.Fields("State").Value)
                .Telephone = DisplayString(rs.Fields("Telephone").Value)
                .ZipCode = DisplayString(rs.Fields("ZipCode").Value)
            End With
        End If
        rs.Close()
    End Sub
    Function ReplaceSetText(ByVal sText As String) As String
        ' Contact details are reloaded from the database on every call, so edits to ContactInfo
        ' take effect on the next replacement.
        LoadContactInfo(MailContext.UserId)

        ' Each Replace swaps every occurrence of its placeholder; placeholders absent from the
        ' text leave it unchanged, and unknown brace tokens stay as typed.
        sText = Replace(sText, "{TO}", MailContext.Sender)
        sText = Replace(sText, "{ITEMID}", MailContext.ItemId)
        sText = Replace(sText, "{ITEMTITLE}", MailContext.ItemTitle)

        'Contact Info
        sText = Replace(sText, "{ADDRESS1}", ContactInfo.Address1)
        sText = Replace(sText, "{ADDRESS2}", ContactInfo.Address2)
        sText = Replace(sText, "{ADDRESS3}", ContactInfo.Address3)
        sText = Replace(sText, "{CITY}", ContactInfo.City)
        sText = Replace(sText, "{STATE}", ContactInfo.State)
        sText = Replace(sText, "{ZIPCODE}", ContactInfo.ZipCode)
        sText = Replace(sText, "{COUNTRY}", ContactInfo.Country)
        sText = Replace(sText, "{TELEPHONE}", ContactInfo.Telephone)
        sText = Replace(sText, "{FAX}", ContactInfo.Fax)
        sText = Replace(sText, "{EMAIL}", ContactInfo.eMail)
        sText = Replace(sText, "{SKYPE}", ContactInfo.Skype)
        sText = Replace(sText, "{CHEQUEPAYABLETO}", ContactInfo.ChequePayableTo)
        sText = Replace(sText, "{COMPANYNAME}", ContactInfo.CompanyName)
        sText = Replace(sText, "{CONTACTNAME}", ContactInfo.ContactName)


        ' Replace returns Nothing for an empty input, so an empty template comes back as an empty
        ' string.
        If IsNothing(sText) Then Return ""
        Return sText
    End Function
End Class

Public Class cSMTP
    ''' <summary>
    ''' Shared across the program and filled by GetEmailSettings; until that runs, its fields are
    ''' Nothing.
    ''' </summary>
    Public Shared EmailSettings As New EmailSettingsType
    Public Structure SendEmailType
        Dim ItemId As String
        Dim EmailAddress As String
    End Structure

    Public Structure EmailSettingsType
        Dim SenderEmailAddress As String
        Dim SMTPServerName As String
        Dim SMTPUserName As String
        Dim SMTPPassword As String
        Dim SenderName As String
    End Structure

    ''' <summary>
    ''' Copies the first ContactInfo row's e-mail, contact name and SMTP fields into EmailSettings;
    ''' an empty table leaves the earlier values in place.
    ''' </summary>
    Public Shared Sub GetEmailSettings()
        Dim rs As ADODB.Recordset = New ADODB.Recordset

        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        Dim sSQL As String = "Select * from ContactInfo"
        rs.Open(sSQL)

        If Not rs.EOF Then
            EmailSettings.SenderEmailAddress = DisplayString(rs.Fields("eMail").Value)
            EmailSettings.SenderName = DisplayString(rs.Fields("ContactName").Value)
            EmailSettings.SMTPServerName = DisplayString(rs.Fields("SmtpServer").Value)
            EmailSettings.SMTPUserName = DisplayString(rs.Fields("SmtpUserName").Value)
            EmailSettings.SMTPPassword = DisplayString(rs.Fields("SmtpPassword").Value)
        End If

        rs.Close()
    End Sub

    ''' <summary>
    ''' args order is 0 To, 1 From, 2 Subject, 3 Body, 4 SMTP server, 5 user name, 6 password; fewer
    ''' than seven entries raise IndexOutOfRangeException, whose message is returned. The result is
    ''' "Success" or error text.
    ''' </summary>
    Public Shared Function Send(ByVal args() As String) As String

        Try
            Dim mailObj As New System.Web.Mail.MailMessage()
            Dim smtpServer As String
            Dim smtpPort As Integer
            Dim smtpUsername As String
            Dim smtpPassword As String

            smtpServer = args(4)
            ' The port is always 25, whatever server is given.
            smtpPort = 25
            smtpUsername = args(5)
            smtpPassword = args(6)

            mailObj.Fields("http://schemas.microsoft.com/cdo/configuration/smtpserver") = smtpServer
            mailObj.Fields("http://schemas.microsoft.com/cdo/configuration/smtpserverport") = smtpPort
            mailObj.Fields("http://schemas.microsoft.com/cdo/configuration/sendusing") = 2
            'sendusing: cdoSendUsingPort, value 2, for sending the message using 
            'the network.

            'smtpauthenticate: . Specifies the mechanism used when authenticating 
            'to an SMTP service over the network. Possible values are:

            '- cdoAnonymous, value 0. Do not authenticate.
            '- cdoBasic, value 1. Use basic clear-text authentication. When using 
            'this option you have to provide the user name and password through 
            'the sendusername and sendpassword fields.
            '- cdoNTLM, value 2. Use the NTLM authentication scheme (Microsoft 
            'Exchange server only).

            mailObj.Fields("http://schemas.microsoft.com/cdo/configuration/smtpauthenticate") = 1 ' cdobasic
            ' With basic authentication set above, these credentials are sent to the server named
            ' in args(4).
            mailObj.Fields("http://schemas.microsoft.com/cdo/configuration/sendusername") = smtpUsername
            mailObj.Fields("http://schemas.microsoft.com/cdo/configuration/sendpassword") = smtpPassword

            mailObj.To = args(0)
            mailObj.From = args(1)
            mailObj.Subject = args(2)
            mailObj.Body = args(3)

            Try
                ' SmtpServer is a shared property, so it is set again just before each send.
                System.Web.Mail.SmtpMail.SmtpServer = smtpServer
                System.Web.Mail.SmtpMail.Send(mailObj)

            Catch exHttp As System.Web.HttpException

                ' An HTTP-layer failure is shown to the user and its full exception text is
                ' returned; any other failure returns only its message.
                MsgBox2.MsgBox3(exHttp.Message & " " & exHttp.ToString, "SMTP.Send", MsgBox2.MsgType.ProgramError)
                Return exHttp.ToString()

            End Try

        Catch ex2 As System.IndexOutOfRangeException
            Return ex2.Message
        Catch exGeneral As Exception
            Return exGeneral.Message
        End Try
        Return "Success"
    End Function
    Public Shared Function SendMail(ByVal SendTo As String, ByVal SentFrom As String, ByVal MailSubject As String, ByVal MailMesage As String, _
                                 ByVal ServerName As String, ByVal UserName As String, ByVal UserPassword As String) As String
        ' Packs the parameters in the index order that Send reads.
        Dim args() As String = {SendTo, SentFrom, MailSubject, MailMesage, ServerName, UserName, UserPassword}
        Return Send(args)
    End Function
End Class
