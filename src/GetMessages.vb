''' <summary>
''' Fetches eBay member messages through GetMemberMessagesCall, turns each into a GetMessageType
''' entry and also records it in the MyMsgsMessages table through cDatabase. The properties hold the
''' filter GetMessages uses: a non-empty Itemid selects a per-item query, while otherwise the date
''' flags, dates, message type and status build a time-filtered query. Context must be set before
''' calling.
''' </summary>
Public Class GetMessages
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Private m_itemid As String
    Private m_answered As Boolean = False
    Private m_public As Boolean = False
    Private m_messagetype As eBay.Service.Core.Soap.MessageTypeCodeType = eBay.Service.Core.Soap.MessageTypeCodeType.AskSellerQuestion
    Private m_messagestatus As eBay.Service.Core.Soap.MessageStatusTypeCodeType = eBay.Service.Core.Soap.MessageStatusTypeCodeType.Unanswered
    Private m_startdate As DateTime
    Private m_enddate As DateTime
    Private m_usestartdate As Boolean
    Private m_useenddate As Boolean
    ''' <summary>
    ''' One message flattened to strings; ErrorString is set only on the first entry of the result
    ''' returned when an exception occurs.
    ''' </summary>
    Public Structure GetMessageType
        Dim Itemid As String
        Dim Messageid As String
        Dim MessageStatus As String
        Dim QuestionType As String
        Dim Senderid As String
        Dim MessageBody As String
        Dim ErrorString As String
        Dim Subject As String
    End Structure
    ''' <summary>
    ''' When False, GetMessages ignores StartDate and starts the window 30 days before now;
    ''' UseEndDate works the same way for EndDate, with now as the end. Assigned values are
    ''' converted to the Boolean field type.
    ''' </summary>
    Public Property UseStartDate()
        Get
            Return m_usestartdate
        End Get
        Set(ByVal Value)
            m_usestartdate = Value
        End Set
    End Property
    Public Property UseEndDate()
        Get
            Return m_useenddate
        End Get
        Set(ByVal Value)
            m_useenddate = Value
        End Set
    End Property
    Public Property StartDate()
        Get
            Return m_startdate
        End Get
        Set(ByVal Value)
            m_startdate = Value
        End Set
    End Property
    Public Property EndDate()
        Get
            Return m_enddate
        End Get
        Set(ByVal Value)
            m_enddate = Value
        End Set
    End Property
    ''' <summary>
    ''' MessageType and MessageStatus apply only to the time-filtered query; their defaults are
    ''' AskSellerQuestion and Unanswered.
    ''' </summary>
    Public Property MessageType()
        Get
            Return m_messagetype
        End Get
        Set(ByVal Value)
            m_messagetype = Value
        End Set
    End Property
    Public Property MessageStatus()
        Get
            Return m_messagestatus
        End Get
        Set(ByVal Value)
            m_messagestatus = Value
        End Set
    End Property
    Public Property Itemid()
        Get
            Return m_itemid
        End Get
        Set(ByVal Value)
            m_itemid = Value
        End Set
    End Property
    Public Property Answered()
        Get
            Return m_answered
        End Get
        Set(ByVal Value)
            m_answered = Value
        End Set
    End Property
    Public Property PublicMessages()
        Get
            Return m_public
        End Get
        Set(ByVal Value)
            m_public = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns an array one longer than the number of messages, with an empty last element, or
    ''' Nothing when no messages came back.
    ''' </summary>
    Function GetMessages() As GetMessageType()
        Try
            Dim tmpmessages() As GetMessageType
            Dim call1 As New eBay.Service.Call.GetMemberMessagesCall(Context)
            Dim tmpamessages1 As eBay.Service.Core.Soap.MemberMessageExchangeTypeCollection
            ' With an item ID, the window is fixed at the last 30 days and the type and status are
            ' always AskSellerQuestion and Unanswered, whatever the date and type properties say.
            If m_itemid <> String.Empty Then
                call1.StartCreationTime = DateAdd(DateInterval.Day, -30, Now)
                call1.EndCreationTime = Now
                tmpamessages1 = call1.GetMemberMessages(m_itemid, eBay.Service.Core.Soap.MessageTypeCodeType.AskSellerQuestion, eBay.Service.Core.Soap.MessageStatusTypeCodeType.Unanswered)
            Else
                Dim tmptimefilter As New eBay.Service.Core.Soap.TimeFilter
                If m_usestartdate = True Then
                    tmptimefilter.TimeFrom = m_startdate
                Else
                    tmptimefilter.TimeFrom = DateAdd(DateInterval.Day, -30, Now)
                End If
                If m_useenddate = True Then
                    tmptimefilter.TimeTo = m_enddate
                Else
                    tmptimefilter.TimeTo = Now
                End If
                tmpamessages1 = call1.GetMemberMessages(tmptimefilter, m_messagetype, m_messagestatus)
            End If
            Dim i As Integer = 0
            ' i counts the messages seen; ReDim Preserve to i keeps earlier entries and makes room
            ' for entry i - 1. For example, after the third message the array has indexes 0 to 3,
            ' with 0 to 2 filled.
            For Each Messages As eBay.Service.Core.Soap.MemberMessageExchangeType In tmpamessages1
                i = i + 1
                ReDim Preserve tmpmessages(i)
                ' Messages not tied to an item get an empty item ID, both here and in the stored
                ' row.
                If Messages.Item Is Nothing = False Then
                    tmpmessages(i - 1).Itemid = Messages.Item.ItemID
                Else
                    tmpmessages(i - 1).Itemid = ""
                End If
                tmpmessages(i - 1).Messageid = Messages.Question.MessageID
                tmpmessages(i - 1).MessageStatus = Messages.MessageStatus.ToString
                tmpmessages(i - 1).QuestionType = Messages.Question.QuestionType.ToString
                tmpmessages(i - 1).Senderid = Messages.Question.SenderID
                tmpmessages(i - 1).MessageBody = Messages.Question.Body
                tmpmessages(i - 1).Subject = Messages.Question.Subject
                ' A fresh cDatabase per message collects column values; optional columns such as
                ' ReceiveDate, Email, MessageType and ParentMessageId are added only when the API
                ' supplied them.
                Dim tmpdb As New cDatabase
                tmpdb.UpdateInit()
                tmpdb.UpdateAdd("FolderId", 0)
                tmpdb.UpdateAdd("FolderIdSpecified", True)
                If Messages.Item Is Nothing = False Then
                    tmpdb.UpdateAdd("ItemId", Messages.Item.ItemID)
                Else
                    tmpdb.UpdateAdd("ItemId", "")
                End If
                tmpdb.UpdateAdd("ExternalMessageId", Messages.Question.MessageID)
                If Messages.CreationDateSpecified = True Then tmpdb.UpdateAdd("ReceiveDate", Messages.CreationDate)
                ' Recipient and SendToName both come from the account user name on the context's
                ' credential.
                tmpdb.UpdateAdd("RecipientUserId", Context.ApiCredential.eBayAccount.UserName)
                tmpdb.UpdateAdd("SendToName", Context.ApiCredential.eBayAccount.UserName)
                tmpdb.UpdateAdd("Sender", Messages.Question.SenderID)
                If Messages.Question.SenderEmail Is Nothing = False Then tmpdb.UpdateAdd("Email", Messages.Question.SenderEmail)
                If Messages.Question.MessageTypeSpecified = True Then tmpdb.UpdateAdd("MessageType", Messages.Question.MessageType.ToString)
                If Messages.Question.ParentMessageID Is Nothing = False Then tmpdb.UpdateAdd("ParentMessageId", Messages.Question.ParentMessageID)
                tmpdb.UpdateAdd("BodyText", Messages.Question.Body)
                tmpdb.UpdateAdd("UserId", CurrentUserID)
                ' The write is tied to the row whose ExternalMessageId equals the message ID,
                ' quoted with apostrophes doubled.
                Dim Recordsaffected As Integer = tmpdb.UpdateOrCreateWrite("MyMsgsMessages", "ExternalMessageId='" & Replace(Messages.Question.MessageID, "'", "''") & "'").RecordsAffected
            Next
            Return tmpmessages
        Catch ex As Exception
            ' On any error, returns a two-element array whose first entry carries only the
            ' exception message.
            Dim tmpmessage(1) As GetMessageType
            tmpmessage(0).ErrorString = ex.Message
            Return tmpmessage
        End Try
    End Function
End Class
