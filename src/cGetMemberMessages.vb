' Wraps the eBay SDK's GetMemberMessages call with filter settings held in properties. The
' parameterless GetMemberMessages overwrites several settings: a 30-day window ending now, seller
' questions, answered status. It then queries either one item or that time window, depending on
' Itemid, and passes the exchanges to AddMessagesToDB. The three-argument overload instead fetches
' unanswered messages of all types for the first page. Context must be set before either method
' runs.
Imports eBay.Service.Call
Imports eBay.Service.Core.Soap


Public Class cGetMemberMessages
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Structure GetMessageType
        Dim Itemid As String
        Dim Messageid As String
        Dim MessageStatus As String
        Dim QuestionType As String
        Dim Senderid As String
        Dim MessageBody As String
        Dim ErrorString As String

    End Structure

    Private m_itemid As String
    Private m_answered As Boolean = False
    Private m_public As Boolean = False
    Private m_messagetype As MessageTypeCodeType = MessageTypeCodeType.AskSellerQuestion
    Private m_messagestatus As MessageStatusTypeCodeType = MessageStatusTypeCodeType.Unanswered
    ''' <summary>
    ''' These defaults are taken when the instance is created, so the window is the 30 days before
    ''' construction.
    ''' </summary>
    Private m_startdate As Date = Now.AddDays(-30)
    Private m_enddate As Date = Now
    Private m_usestartdate As Boolean
    Private m_useenddate As Boolean

    ''' <summary>
    ''' The properties have no declared type and so take Object. A value that can't convert to the
    ''' field's type throws inside the setter.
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
    ''' <summary>
    ''' Nothing and "" compare equal here, so either one selects the time-window query in
    ''' GetMemberMessages.
    ''' </summary>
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
    ''' <summary>
    ''' Read only by the parameterless GetMemberMessages, which passes it as DisplayToPublic.
    ''' </summary>
    Public Property PublicMessages()
        Get
            Return m_public
        End Get
        Set(ByVal Value)
            m_public = Value
        End Set
    End Property

    ''' <summary>
    ''' The window comes from the StartDate and EndDate fields whatever UseStartDate and UseEndDate
    ''' say. MessageId and SenderId are passed on unchanged, and any failure returns Nothing.
    ''' </summary>
    Function GetMemberMessages(ByVal MessageId As String, ByVal SenderId As String, ByVal ThisItemId As String) As MemberMessageExchangeTypeCollection

        Dim api As New GetMemberMessagesCall(Context)
        Try
            Dim pagination As New PaginationType
            pagination.PageNumber = 1
            Return api.GetMemberMessages(ThisItemId, MessageTypeCodeType.All, MessageStatusTypeCodeType.Unanswered, False, m_startdate, m_enddate, pagination, MessageId, SenderId)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Sub GetMemberMessages()
        Try
            ' These assignments replace whatever the caller set, so afterwards UseStartDate,
            ' StartDate, EndDate, MessageType and MessageStatus report these values.
            m_usestartdate = True
            m_startdate = DateAdd(DateInterval.Day, -30, Now)
            m_enddate = Now
            m_messagetype = MessageTypeCodeType.AskSellerQuestion
            m_messagestatus = MessageStatusTypeCodeType.Answered
            Dim api As New GetMemberMessagesCall(Context)
            api.DisplayToPublic = m_public
            Dim collExchanges As MemberMessageExchangeTypeCollection
            If m_itemid <> String.Empty Then
                'Custom call goes to eBay for messages for one specific itemid.
                collExchanges = api.GetMemberMessages(m_itemid, m_messagetype, m_messagestatus)
            Else
                'Custom call goes to eBay for messages based on mail types in last 30 days.
                Dim timing As New TimeFilter
                ' UseStartDate is always True at this point. The end bound depends on the caller's
                ' UseEndDate, and without it TimeTo stays unset.
                If m_usestartdate = True Then
                    timing.TimeFrom = m_startdate
                End If
                If m_useenddate = True Then
                    timing.TimeTo = m_enddate
                End If
                collExchanges = api.GetMemberMessages(timing, m_messagetype, m_messagestatus)
            End If
            AddMessagesToDB(collExchanges)
        Catch ex As Exception
            ' A bare Throw passes the exception on with its original stack trace.
            Throw
        End Try
    End Sub

    Private Sub AddMessagesToDB(ByVal Messages As MemberMessageExchangeTypeCollection)
        Dim x As Integer = 0
        For Each Message As MemberMessageExchangeType In Messages
            x = x + 1
        Next

    End Sub

    Private Sub AddToDB(ByVal Messages() As GetMessageType)
        Dim db As New cDatabase
        db.UpdateInit()

    End Sub
End Class
