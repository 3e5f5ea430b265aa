''' <summary>
''' Wraps eBay My Messages and member-message API calls and mirrors messages and alerts into the
''' local MyMsgsMessages and MyMsgsAlerts tables. Every API method builds its call object from the
''' public Context, so Context must be assigned first. The sync path is WriteAllMessagesAlerts:
''' GetAllMessageIDs fills the shared [Global].MessageIDList and AlertIDList, then GetMessages and
''' GetAlerts fetch those ids ten at a time by index, and the private writers insert or update one
''' row per message or alert. ReadMessagesForItemId reads back the unreplied messages for one item,
''' and MarkMessageAsRepliedTo stamps a reply time so later reads leave that row out. API failures
''' are shown through MsgBox2.MsgBox3 rather than thrown, so callers see an empty ack, False or
''' Nothing instead of an exception.
''' </summary>
Public Class cMyMessages
    ''' <summary>
    ''' Public field of the message shape; ReadMessagesForItemId declares a local of the same name,
    ''' so that method does not fill this field.
    ''' </summary>
    Public MailContext As MailContextType
    ''' <summary>
    ''' Shared API context handed to every eBay call object built here and to cGetMemberMessages in
    ''' WriteMessagesToDB.
    ''' </summary>
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' One message as read back from MyMsgsMessages; both eMail and SenderEmailAddress are filled
    ''' from the same Email column, and UserName is always set to an empty string.
    ''' </summary>
    Public Structure MailContextType
        Dim MessageId As String
        Dim Sender As String
        Dim Subject As String
        Dim ReceiveDate As Date
        Dim ExpirationDate As Date
        Dim UserId As Long
        Dim UserName As String
        Dim eMail As String
        Dim Body As String
        Dim ItemId As String
        Dim ItemTitle As String
        Dim ParentMessageId As String
        Dim BodyText As String
        Dim MessageType As String
        Dim SenderEmailAddress As String
        Dim ExternalMessageId As String
    End Structure
    ''' <summary>
    ''' Matches on ExternalMessageId, not MessageId, so callers must pass the external id. Setting
    ''' UserResponseDateSpecified to True is what drops the row from ReadMessagesForItemId, whose
    ''' query filters on that flag being false. Single quotes are doubled so the id stays inside the
    ''' SQL literal, e.g. O'B is sent as O''B.
    ''' </summary>
    Public Sub MarkMessageAsRepliedTo(ByVal MessageId As String)
        Dim DB As New cDatabase
        DB.UpdateInit()
        DB.updateadd("UserResponseDateSpecified", True)
        DB.updateadd("UserResponseDate", Now())
        Dim Affected As Integer = DB.UpdateWrite("MyMsgsMessages", "ExternalMessageId='" + Replace(MessageId, "'", "''") + "'").RecordsAffected
    End Sub
    ''' <summary>
    ''' Returns a Collection of MailContextType values for the item's rows whose
    ''' UserResponseDateSpecified is false, keyed by MessageId; an item with no such rows gives an
    ''' empty Collection.
    ''' </summary>
    Public Function ReadMessagesForItemId(ByVal ItemId As String) As Collection
        Dim MailColl As New Collection
        Dim Rsg As New ADODB.Recordset
        Rsg.ActiveConnection = [Global].cnn
        ' A static cursor gives a fixed snapshot of the rows, which the EOF and MoveNext loop
        ' below walks once.
        Rsg.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Dim SQL As String = "Select * from MyMsgsMessages WHERE ItemId='" & Replace(ItemId, "'", "''") & "'" _
                    & " AND UserResponseDateSpecified=false"
        Rsg.Open(SQL)
        While Not Rsg.EOF
            Dim MailContext As New MailContextType
            With MailContext
                .Body = DisplayString(Rsg.Fields.Item("Body").Value)
                .BodyText = DisplayString(Rsg.Fields.Item("BodyText").Value)
                .eMail = DisplayString(Rsg.Fields.Item("Email").Value)
                ' A date is copied only when its Specified column is True; otherwise the field
                ' keeps the default Date value.
                If Rsg.Fields.Item("ExpirationDateSpecified").Value = True Then .ExpirationDate = Rsg.Fields.Item("ExpirationDate").Value
                .ExternalMessageId = DisplayString(Rsg.Fields.Item("ExternalMessageId").Value)
                .ItemId = DisplayString(Rsg.Fields.Item("ItemId").Value)
                ' The title is looked up through GetItemDetails rather than read from the table,
                ' so one lookup is made per row.
                .ItemTitle = GetItemDetails.GetItemTitle(.ItemId)
                .MessageId = DisplayString(Rsg.Fields.Item("MessageId").Value)
                .MessageType = DisplayString(Rsg.Fields.Item("MessageType").Value)
                .ParentMessageId = DisplayString(Rsg.Fields.Item("ParentMessageId").Value)


                If Rsg.Fields.Item("ReceiveDateSpecified").Value = True Then .ReceiveDate = Rsg.Fields.Item("ReceiveDate").Value

                .Sender = DisplayString(Rsg.Fields.Item("Sender").Value)
                .SenderEmailAddress = DisplayString(Rsg.Fields.Item("Email").Value)
                .Subject = DisplayString(Rsg.Fields.Item("Subject").Value)
                .UserId = Rsg.Fields.Item("UserId").Value
                .UserName = ""

            End With


            ' MessageId is the Collection key; Collection keys must be unique, so two rows sharing
            ' a MessageId make Add throw, and the exception is not caught in this method.
            MailColl.Add(MailContext, MailContext.MessageId)
            Rsg.MoveNext()
        End While
        Rsg.Close()
        Return MailColl
    End Function
    ''' <summary>
    ''' Sends all the prepared request containers in one API call and returns the Ack text; if the
    ''' call throws, the error is shown and an empty string is returned, so callers should test for
    ''' an empty ack.
    ''' </summary>
    Public Function AddMemberMessagesAAQToBidder(ByVal RequestContainer As eBay.Service.Core.Soap.AddMemberMessagesAAQToBidderRequestContainerTypeCollection) As String
        Dim ack As String = ""
        Try
            Dim eBayAPICall As New eBay.Service.Call.AddMemberMessagesAAQToBidderCall(Context)

            eBayAPICall.AddMemberMessagesAAQToBidder(RequestContainer)
            ack = eBayAPICall.ApiResponse.Ack.ToString

        Catch Ex As Exception
            MsgBox2.MsgBox3(Ex.Message, "cAddMemberMessage - AddMemberMessagesAAQToBidder", MsgBox2.MsgType.APIError)
        End Try
        Return ack
    End Function
    ''' <summary>
    ''' Builds one ContactTransactionPartner message to a single recipient for ItemID and returns
    ''' the Ack text, or an empty string after reporting an exception.
    ''' </summary>
    Public Function AddMemberMessageAAQToPartner(ByVal ParentMessageID As String, ByVal ItemID As String, _
                                                 ByVal Recipient As String, ByVal MessageText As String, _
                                                 ByVal CopySender As Boolean, ByVal MakePublic As Boolean, _
                                                 ByVal HideSender As Boolean) As String
        Dim ack As String = ""
        Try
            Dim eBayAPICall As New eBay.Service.Call.AddMemberMessageAAQToPartnerCall(Context)
            Dim MemberMessage As New eBay.Service.Core.Soap.MemberMessageType

            MemberMessage.MessageType = eBay.Service.Core.Soap.MessageTypeCodeType.ContactTransactionPartner
            MemberMessage.ParentMessageID = ParentMessageID
            MemberMessage.RecipientID = New eBay.Service.Core.Soap.StringCollection
            MemberMessage.RecipientID.Add(Recipient)
            MemberMessage.Body = MessageText
            MemberMessage.DisplayToPublic = MakePublic
            MemberMessage.EmailCopyToSender = CopySender
            MemberMessage.HideSendersEmailAddress = HideSender


            ' The question type is set to None explicitly for this partner message.
            MemberMessage.QuestionType = eBay.Service.Core.Soap.QuestionTypeCodeType.None

            eBayAPICall.AddMemberMessageAAQToPartner(ItemID, MemberMessage)
            ack = eBayAPICall.ApiResponse.Ack.ToString

        Catch Ex As Exception
            MsgBox2.MsgBox3(Ex.Message, "cAddMemberMessage - AddMemberMessageAAQToPartner", MsgBox2.MsgType.APIError)
        End Try
        Return ack
    End Function
    ''' <summary>
    ''' Sends a reply to the message named by ParentMessageID; MessageType defaults to
    ''' ResponseToASQQuestion but any other code may be passed. On an exception the error is shown
    ''' through MsgBox3 and then again in a plain MsgBox before the empty ack is returned.
    ''' </summary>
    Public Function AddMemberMessageRTQ(ByVal ParentMessageID As String, ByVal ItemID As String, _
                                        ByVal Recipient As String, ByVal MessageText As String, _
                                        ByVal CopySender As Boolean, ByVal MakePublic As Boolean, _
                                        ByVal HideSender As Boolean, _
                                        Optional ByVal ResponseType As eBay.Service.Core.Soap.MessageTypeCodeType = eBay.Service.Core.Soap.MessageTypeCodeType.ResponseToASQQuestion) As String

        Dim ack As String = ""
        Try
            Dim eBayAPICall As New eBay.Service.Call.AddMemberMessageRTQCall(Context)
            Dim MemberMessage As New eBay.Service.Core.Soap.MemberMessageType

            MemberMessage.MessageType = ResponseType
            MemberMessage.ParentMessageID = ParentMessageID
            MemberMessage.RecipientID = New eBay.Service.Core.Soap.StringCollection
            MemberMessage.RecipientID.Add(Recipient)
            MemberMessage.Body = MessageText
            MemberMessage.DisplayToPublic = MakePublic
            MemberMessage.EmailCopyToSender = CopySender
            MemberMessage.HideSendersEmailAddress = HideSender

            eBayAPICall.AddMemberMessageRTQ(ItemID, MemberMessage)

            ack = eBayAPICall.ApiResponse.Ack.ToString

        Catch Ex As Exception
            MsgBox2.MsgBox3(Ex.Message, "cAddMemberMessage - AddMemberMessageRTQ", MsgBox2.MsgType.APIError)
            MsgBox("Error - " & Ex.Message)
        End Try
        Return ack
    End Function
    ''' <summary>
    ''' Forwards the folder operation with its id and name lists unchanged and returns the Ack text,
    ''' or an empty string after reporting an exception.
    ''' </summary>
    Public Function ReviseMyMessagesFolder(ByVal Operation As eBay.Service.Core.Soap.MyMessagesFolderOperationCodeType, _
                                  ByVal FolderIdList As eBay.Service.Core.Soap.Int64Collection, _
                                  ByVal FolderNameList As eBay.Service.Core.Soap.StringCollection) As String
        Dim Ack As String = ""
        Try
            Dim eBayAPICall As New eBay.Service.Call.ReviseMyMessagesFoldersCall(Context)
            eBayAPICall.ReviseMyMessagesFolders(Operation, FolderIdList, FolderNameList)
            Ack = eBayAPICall.ApiResponse.Ack.ToString
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cMyMessages - ReviseMyMessagesFolder", MsgBox2.MsgType.APIError)
        End Try
        Return Ack
    End Function
    ''' <summary>
    ''' Per-folder counts as built by ReadMessageFolders from the summary response.
    ''' </summary>
    Public Structure FolderType
        Dim FolderId As Integer
        Dim FolderName As String
        Dim NewAlertCount As Integer
        Dim NewMessageCount As Integer
        Dim TotalAlertCount As Integer
        Dim TotalMessageCount As Integer
    End Structure
    ''' <summary>
    ''' Asks only for the ReturnSummary detail level, so the response carries folder counts rather
    ''' than message content. Folders whose FolderID is not specified are skipped. If the call or
    ''' loop throws, the list returned holds whichever folders were added before the failure.
    ''' </summary>
    Public Function ReadMessageFolders() As ArrayList
        Dim FolderColl As New ArrayList

        Try
            Dim apiCall As New eBay.Service.Call.GetMyMessagesCall(Context)
            apiCall.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnSummary)
            apiCall.GetMyMessages()
            For Each Folder As eBay.Service.Core.Soap.MyMessagesFolderSummaryType In apiCall.Summary.FolderSummary
                Dim FolderContext As New FolderType
                If Folder.FolderIDSpecified Then
                    With FolderContext
                        .FolderId = Folder.FolderID
                        .FolderName = Folder.FolderName
                        .NewAlertCount = Folder.NewAlertCount
                        .NewMessageCount = Folder.NewMessageCount
                        .TotalAlertCount = Folder.TotalAlertCount
                        .TotalMessageCount = Folder.TotalMessageCount
                        FolderColl.Add(FolderContext)
                    End With
                End If
            Next
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cMyMessages.GetAllMessageIds", MsgBox2.MsgType.APIError)
        End Try

        Return FolderColl
    End Function
    ''' <summary>
    ''' Returns True unless the call throws; nothing in the response is checked, so an Ack reporting
    ''' failure still yields True.
    ''' </summary>
    Public Function MarkMessagesAsRead(ByVal msgs As eBay.Service.Core.Soap.StringCollection) As Boolean
        MarkMessagesAsRead = True
        Try
            Dim ApiCall As New eBay.Service.Call.ReviseMyMessagesCall(Context)

            ApiCall.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnHeaders)
            ' Same argument order as ReviseMessages: the messages, no alerts, read True, flagged
            ' False and a start time of 0.
            ApiCall.ReviseMyMessages(msgs, Nothing, True, False, 0)

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cMyMessages.ReviseMessages", MsgBox2.MsgType.APIError)
            MarkMessagesAsRead = False
        End Try
    End Function

    ''' <summary>
    ''' General form of MarkMessagesAsRead that passes the caller's read and flagged values for both
    ''' messages and alerts. Errors are shown but not returned, so the caller cannot tell whether
    ''' the revision took place.
    ''' </summary>
    Public Sub ReviseMessages(ByVal msgs As eBay.Service.Core.Soap.StringCollection, _
                               ByVal alerts As eBay.Service.Core.Soap.StringCollection, ByVal read As Boolean, ByVal flagged As Boolean)

        Try
            Dim ApiCall As New eBay.Service.Call.ReviseMyMessagesCall(Context)
            Dim StartTime As Long = 0
            ApiCall.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnHeaders)

            ApiCall.ReviseMyMessages(msgs, alerts, read, flagged, StartTime)

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cMyMessages.ReviseMessages", MsgBox2.MsgType.APIError)
        End Try
    End Sub
    ''' <summary>
    ''' Writes each alert in two steps: if no row has its AlertID, a row holding only AlertID is
    ''' created, then one update filtered by AlertID writes every other column. The recordset and
    ''' cDatabase are reused for each alert, so every Open must be matched by Close and UpdateInit
    ''' must run before a new set of columns is added.
    ''' </summary>
    Private Sub WriteAlertsToDB(ByVal Msgs As eBay.Service.Core.Soap.MyMessagesAlertTypeCollection)
        Dim rsg As New ADODB.Recordset
        rsg.ActiveConnection = [Global].cnn
        rsg.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        Dim sql As String
        Dim DB As New cDatabase
        For i As Integer = 0 To Msgs.Count - 1
            sql = "Select * from MyMsgsAlerts where AlertID='" & Replace(Msgs(i).AlertID, "'", "''") & "'"
            rsg.Open(sql)
            If rsg.EOF Then
                DB.UpdateInit()
                ' The new row stores AlertID converted with CLng while the lookup and update
                ' compare it as quoted text; an AlertID that CLng cannot convert throws, and the
                ' exception leaves this method uncaught.
                DB.updateadd("AlertID", CLng(Msgs(i).AlertID))
                DB.CreateWrite("MyMsgsAlerts")
            End If
            rsg.Close()
            'ContentType, CreationDate, ExpirationDate, ExternalAlertID, FolderID, FolderName, IsTimedResolution, ItemID, 
            'LastReadDate, Priority
            DB.UpdateInit()
            DB.updateadd("ContentType", Msgs(i).ContentType)
            DB.updateadd("CreationDateSpecified", Msgs(i).CreationDateSpecified)
            ' Each optional value is paired with its Specified flag; when the flag is False only
            ' the flag column is added to this update.
            If Msgs(i).CreationDateSpecified Then DB.updateadd("CreationDate", Msgs(i).CreationDate)

            DB.updateadd("ExpirationDateSpecified", Msgs(i).ExpirationDateSpecified)
            If Msgs(i).ExpirationDateSpecified Then DB.updateadd("ExpirationDate", Msgs(i).ExpirationDate)

            If Msgs(i).ExternalAlertID IsNot Nothing Then DB.updateadd("ExternalAlertID", Msgs(i).ExternalAlertID)
            DB.updateadd("FolderIDSpecified", Msgs(i).Folder.FolderIDSpecified)
            If Msgs(i).Folder.FolderIDSpecified Then
                DB.updateadd("FolderID", Msgs(i).Folder.FolderID)
                DB.updateadd("FolderName", Msgs(i).Folder.FolderName)
            Else
                ' With no folder id, 0 is written as FolderID and no FolderName is added.
                DB.updateadd("FolderID", 0)
            End If

            ' ForwardDetails may be absent, in which case neither forward column is added to the
            ' update.
            If Msgs(i).ForwardDetails IsNot Nothing Then
                DB.updateadd("UserForwardDateSpecified", Msgs(i).ForwardDetails.UserForwardDateSpecified)
                If Msgs(i).ForwardDetails.UserForwardDateSpecified Then _
                    DB.updateadd("UserForwardDate", Msgs(i).ForwardDetails.UserForwardDate)
            End If

            DB.updateadd("IsTimedResolutionSpecified", Msgs(i).IsTimedResolutionSpecified)
            If Msgs(i).IsTimedResolutionSpecified Then
                DB.updateadd("IsTimedResolution", Msgs(i).IsTimedResolution)
            End If

            DB.updateadd("ItemID", Msgs(i).ItemID)


            DB.updateadd("LastReadDateSpecified", Msgs(i).LastReadDateSpecified)
            If Msgs(i).LastReadDateSpecified Then DB.updateadd("LastReadDate", Msgs(i).LastReadDate)
            DB.updateadd("Priority", Msgs(i).Priority)
            DB.updateadd("ReadSpecified", Msgs(i).ReadSpecified)
            ' The API's Read value is stored in the IsRead column.
            If Msgs(i).ReadSpecified Then DB.updateadd("IsRead", Msgs(i).Read)
            DB.updateadd("ReceiveDateSpecified", Msgs(i).ReceiveDateSpecified)

            If Msgs(i).ReceiveDateSpecified Then DB.updateadd("ReceiveDate", Msgs(i).ReceiveDate)
            DB.updateadd("RecipientUserID", Msgs(i).RecipientUserID)
            DB.updateadd("ResponseEnabledSpecified", Msgs(i).ResponseDetails.ResponseEnabledSpecified)
            If Msgs(i).ResponseDetails.ResponseEnabledSpecified Then DB.updateadd("ResponseEnabled", Msgs(i).ResponseDetails.ResponseEnabled)
            DB.updateadd("ResponseURL", Msgs(i).ResponseDetails.ResponseURL)
            DB.updateadd("ResolutionDateSpecified", Msgs(i).ResolutionDateSpecified)
            If Msgs(i).ResolutionDateSpecified Then DB.updateadd("ResolutionDate", Msgs(i).ResolutionDate)
            DB.updateadd("ResolutionStatusSpecified", Msgs(i).ResolutionStatusSpecified)
            ' The resolution status is stored as the enum member's name, not its numeric value.
            If Msgs(i).ResolutionStatusSpecified Then DB.updateadd("ResolutionStatus", Msgs(i).ResolutionStatus.ToString)
            DB.updateadd("UserResponseDateSpecified", Msgs(i).ResponseDetails.UserResponseDateSpecified)
            If Msgs(i).ResponseDetails.UserResponseDateSpecified Then DB.updateadd("UserResponseDate", Msgs(i).ResponseDetails.UserResponseDate)
            DB.updateadd("Sender", Msgs(i).Sender)
            DB.updateadd("Subject", Msgs(i).Subject)
            DB.updateadd("Body", Msgs(i).Text)

            ' Targets the row found or created at the top of this iteration, matched by the same
            ' quoted AlertID.
            DB.UpdateWrite("MyMsgsAlerts", " AlertID='" & Replace(Msgs(i).AlertID, "'", "''") & "'")

        Next i
    End Sub

    ''' <summary>
    ''' Writes each message like WriteAlertsToDB, creating a row first when its MessageID is new.
    ''' When an item id is known, it then fetches related member messages through
    ''' cGetMemberMessages, writes their question details back into MyMsgsMessages and upserts item
    ''' details into ListedItems, so one message can touch several rows in two tables.
    ''' </summary>
    Private Sub WriteMessagesToDB(ByVal Msgs As eBay.Service.Core.Soap.MyMessagesMessageTypeCollection)
        Dim rsg As New ADODB.Recordset
        rsg.ActiveConnection = [Global].cnn
        rsg.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        Dim sql As String
        Dim DB As New cDatabase
        Dim FoundRows As Integer
        Dim ItemId As String = ""


        For i As Integer = 0 To Msgs.Count - 1
            sql = "Select * from MyMsgsMessages where MessageID='" & Replace(Msgs(i).MessageID, "'", "''") & "'"
            rsg.Open(sql)
            If rsg.EOF Then
                DB.UpdateInit()
                DB.updateadd("MessageID", Msgs(i).MessageID)
                ' UserID is written only when the row is first created, so an existing row keeps
                ' the user id it was created with.
                DB.updateadd("UserID", CurrentUserID.ToString)

                DB.CreateWrite("MyMsgsMessages")
            End If
            rsg.Close()


            DB.UpdateInit()
            If Msgs(i).ContentType IsNot Nothing Then DB.updateadd("ContentType", Msgs(i).ContentType.ToString)

            DB.updateadd("CreationDateSpecified", Msgs(i).CreationDateSpecified)

            If Msgs(i).CreationDateSpecified Then DB.updateadd("CreationDate", Msgs(i).CreationDate)

            DB.updateadd("ExpirationDateSpecified", Msgs(i).ExpirationDateSpecified)
            If Msgs(i).ExpirationDateSpecified Then DB.updateadd("ExpirationDate", Msgs(i).ExpirationDate)

            If Msgs(i).ExternalMessageID IsNot Nothing Then DB.updateadd("ExternalMessageID", Msgs(i).ExternalMessageID)
            DB.updateadd("FlaggedSpecified", Msgs(i).FlaggedSpecified)

            If Msgs(i).FlaggedSpecified Then DB.updateadd("Flagged", Msgs(i).Flagged)
            DB.updateadd("FolderIDSpecified", Msgs(i).Folder.FolderIDSpecified)

            If Msgs(i).Folder.FolderIDSpecified Then
                DB.updateadd("FolderID", Msgs(i).Folder.FolderID)
                DB.updateadd("FolderName", Msgs(i).Folder.FolderName)
            Else
                DB.updateadd("FolderID", 0)
            End If
            ' Reset for each message so an item id from the previous message never carries over.
            ItemId = ""
            ' With no ItemID from the API, the id is cut from the subject: text after the first
            ' '#' up to the next space, or to the end if no space follows. E.g. 'Question about
            ' item #123456 from buyer' yields 123456. The slice uses the first '#' anywhere in the
            ' subject, which need not be the one after 'item'.
            If Msgs(i).ItemID Is Nothing Then
                If InStr(Msgs(i).Subject, "item #") > 0 Or InStr(Msgs(i).Subject, "Item #") > 0 Then
                    Dim TempString
                    TempString = Msgs(i).Subject
                    TempString = Mid(TempString, InStr(TempString, "#") + 1)
                    If InStr(TempString, " ") > 0 Then
                        TempString = Mid(TempString, 1, InStr(TempString, " ") - 1)
                    End If
                    DB.updateadd("ItemID", TempString)
                    ItemId = TempString
                End If
            Else
                DB.updateadd("ItemID", Msgs(i).ItemID)
                ItemId = Msgs(i).ItemID
            End If

            DB.updateadd("ReadSpecified", Msgs(i).ReadSpecified)
            If Msgs(i).ReadSpecified Then
                DB.updateadd("IsRead", Msgs(i).Read)
            End If
            DB.updateadd("ReceiveDateSpecified", Msgs(i).ReceiveDateSpecified)
            If Msgs(i).ReceiveDateSpecified Then DB.updateadd("ReceiveDate", Msgs(i).ReceiveDate)
            DB.updateadd("RecipientUserID", Msgs(i).RecipientUserID)
            DB.updateadd("ResponseEnabledSpecified", Msgs(i).ResponseDetails.ResponseEnabledSpecified)
            If Msgs(i).ResponseDetails.ResponseEnabledSpecified Then DB.updateadd("ResponseEnabled", Msgs(i).ResponseDetails.ResponseEnabled)
            If Msgs(i).ResponseDetails.ResponseURL IsNot Nothing Then DB.updateadd("ResponseURL", Msgs(i).ResponseDetails.ResponseURL)
            DB.updateadd("UserResponseDateSpecified", Msgs(i).ResponseDetails.UserResponseDateSpecified)

            If Msgs(i).ResponseDetails.UserResponseDateSpecified Then DB.updateadd("UserResponseDate", Msgs(i).ResponseDetails.UserResponseDate)

            DB.updateadd("Sender", Msgs(i).Sender)
            If Msgs(i).SendToName IsNot Nothing Then DB.updateadd("SendToName", Msgs(i).SendToName)
            DB.updateadd("Subject", Msgs(i).Subject)
            DB.updateadd("Body", Msgs(i).Text)
            FoundRows = DB.UpdateWrite("MyMsgsMessages", " MessageID='" & Replace(Msgs(i).MessageID, "'", "''") & "'").RecordsAffected

            'Need to Find the AAQ, BuyerResponse, and Item associated with it
            If ItemId <> "" Then
                ' Runs only when an item id was found, looking up member messages by this
                ' message's MessageID, Sender and that item id.
                Dim GetMemberMessage As New cGetMemberMessages
                Dim MemberMessages As eBay.Service.Core.Soap.MemberMessageExchangeTypeCollection
                ' The lookup object needs the same API context before its call.
                GetMemberMessage.Context = Context
                MemberMessages = GetMemberMessage.GetMemberMessages(Msgs(i).MessageID, Msgs(i).Sender, ItemId)
                If MemberMessages.Count > 0 Then
                    For j As Integer = 0 To MemberMessages.Count - 1
                        DB.UpdateInit()
                        If MemberMessages(j).Question.SenderEmail IsNot Nothing Then DB.updateadd("Email", MemberMessages(j).Question.SenderEmail)
                        DB.updateadd("BodyText", MemberMessages(j).Question.Body)
                        DB.updateadd("MessageType", MemberMessages(j).Question.MessageType.ToString)
                        DB.updateadd("ParentMessageId", MemberMessages(j).Question.ParentMessageID)
                        ' Question details go to the row whose ExternalMessageID equals the
                        ' question's MessageID, which can be a different row from the message
                        ' being processed, or match no row at all.
                        FoundRows = DB.UpdateWrite("MyMsgsMessages", " ExternalMessageID='" & Replace(MemberMessages(j).Question.MessageID, "'", "''") & "'").RecordsAffected
                        ' Item details are keyed by the item id found above for this message, not
                        ' by an id read from the returned item.
                        If MemberMessages(j).Item IsNot Nothing Then
                            Dim item As eBay.Service.Core.Soap.ItemType
                            item = MemberMessages(j).Item
                            DB.UpdateInit()
                            DB.updateadd("ItemTitle", item.Title)
                            DB.updateadd("SubTitle", item.SubTitle)
                            DB.updateadd("ListingTime", item.ListingDetails.StartTime)
                            DB.updateadd("ItemDescription", item.Description)
                            If item.PrimaryCategory IsNot Nothing Then DB.updateadd("MainCategoryId", item.PrimaryCategory.CategoryID)

                            ' ConvertDurationTypeToExternal turns the listing duration into the
                            ' value stored, as an Integer, in the Duration column.
                            DB.updateadd("Duration", CInt(ConvertDurationTypeToExternal(item.ListingDuration)))

                            If item.BuyItNowPrice IsNot Nothing Then
                                ' Written only when a Buy It Now price is present, as its numeric
                                ' Value without the currency.
                                DB.updateadd("BuyItNowPrice", (item.BuyItNowPrice.Value))
                            End If
                            ' Runs once per member message that carries an item, so the same
                            ' ListedItems row can be written several times for one message.
                            DB.UpdateOrCreateWrite("ListedItems", "ListingItemId='" & Replace(ItemId, "'", "''") & "'")
                            item = Nothing
                        End If

                    Next j
                End If
            End If

        Next i
    End Sub
    ''' <summary>
    ''' Full sync of one folder. GetAllMessageIDs must run first because GetMessages and GetAlerts
    ''' read the id lists it fills. The loops step by 10 to match the batch size those methods take,
    ''' e.g. 23 ids give batches starting at 0, 10 and 20, the last holding 3. A batch returned as
    ''' Nothing after a reported error is skipped and the loop goes on.
    ''' </summary>
    Public Sub WriteAllMessagesAlerts(ByVal FolderId As Integer)
        GetAllMessageIDs(FolderId)
        For i As Integer = 0 To MessageIDList.Count - 1 Step 10
            Dim Msgs As eBay.Service.Core.Soap.MyMessagesMessageTypeCollection
            Msgs = GetMessages(i, FolderId)
            If Msgs IsNot Nothing Then WriteMessagesToDB(Msgs)
        Next i
        For i As Integer = 0 To AlertIDList.Count - 1 Step 10
            Dim Alerts As eBay.Service.Core.Soap.MyMessagesAlertTypeCollection
            Alerts = GetAlerts(i, FolderId)
            If Alerts IsNot Nothing Then WriteAlertsToDB(Alerts)
        Next i
    End Sub

    ''' <summary>
    ''' Fetches headers only, for messages and alerts since the last recorded MyMessages update for
    ''' this account, started ten minutes earlier and converted to UTC so entries near that boundary
    ''' are fetched again rather than missed, e.g. a last update at 12:30 local gives a start of
    ''' 12:20 local. The shared id lists are cleared only after the call returns, so if it throws
    ''' the previous lists stay in place.
    ''' </summary>
    Public Sub GetAllMessageIDs(ByVal FolderId As Integer)
        Try
            Dim ApiCall As New eBay.Service.Call.GetMyMessagesCall(Context)
            ApiCall.FolderID = FolderId
            ApiCall.StartTime = CLogLastUpdate.GetLastUpdate(Context.ApiCredential.eBayAccount.UserName, CLogLastUpdate.UpdateType.MyMessages).AddMinutes(-10).ToUniversalTime()
            ApiCall.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnHeaders)
            ApiCall.GetMyMessages()

            [Global].MessageIDList.Clear()
            [Global].AlertIDList.Clear()
            For Each Alert As eBay.Service.Core.Soap.MyMessagesAlertType In ApiCall.AlertList
                [Global].AlertIDList.Add(Alert.AlertID)
            Next

            For Each MyMessage As eBay.Service.Core.Soap.MyMessagesMessageType In ApiCall.MessageList
                [Global].MessageIDList.Add(MyMessage.MessageID)
            Next

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cMyMessages.GetAllMessageIds", MsgBox2.MsgType.APIError)
        End Try
    End Sub

    ''' <summary>
    ''' Takes up to ten ids from [Global].MessageIDList starting at StartIndex and requests full
    ''' message content for them, e.g. StartIndex 20 with 23 ids sends indexes 20 to 22. The alert
    ''' id list is passed empty. Returns Nothing if the call throws.
    ''' </summary>
    Public Function GetMessages(ByVal StartIndex As Integer, ByVal FolderId As Integer) As eBay.Service.Core.Soap.MyMessagesMessageTypeCollection

        Try
            Dim ApiCall As New eBay.Service.Call.GetMyMessagesCall(Context)
            Dim i As Integer
            Dim AlertColl As New eBay.Service.Core.Soap.StringCollection
            Dim MessageColl As New eBay.Service.Core.Soap.StringCollection

            i = StartIndex
            While i < [Global].MessageIDList.Count And i < StartIndex + 10
                MessageColl.Add([Global].MessageIDList(i))
                i += 1
            End While

            ApiCall.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnMessages)

            ApiCall.GetMyMessages(AlertColl, MessageColl, FolderId)
            Return ApiCall.MessageList

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cMyMessages.GetMessages", MsgBox2.MsgType.APIError)
        End Try

    End Function

    ''' <summary>
    ''' Mirror of GetMessages for alerts: up to ten ids from [Global].AlertIDList starting at
    ''' StartIndex, with an empty message id list, returning Nothing if the call throws.
    ''' </summary>
    Public Function GetAlerts(ByVal StartIndex As Integer, ByVal FolderId As Integer) As eBay.Service.Core.Soap.MyMessagesAlertTypeCollection

        Try
            Dim ApiCall As New eBay.Service.Call.GetMyMessagesCall(Context)
            Dim i As Integer
            Dim AlertColl As New eBay.Service.Core.Soap.StringCollection
            Dim MessageColl As New eBay.Service.Core.Soap.StringCollection

            i = StartIndex
            While i < [Global].AlertIDList.Count And i < StartIndex + 10
                AlertColl.Add([Global].AlertIDList(i))
                i += 1
            End While

            ApiCall.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnMessages)

            ApiCall.GetMyMessages(AlertColl, MessageColl, FolderId)
            Return ApiCall.AlertList

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cMyMessages.GetAlerts", MsgBox2.MsgType.APIError)
        End Try

    End Function

    ''' <summary>
    ''' Returns False and shows the first error's long message when the response lists any errors,
    ''' even without an exception; returns True otherwise.
    ''' </summary>
    Public Function DeleteMyMessages(ByVal msgs As eBay.Service.Core.Soap.StringCollection, ByVal alerts As eBay.Service.Core.Soap.StringCollection) As Boolean
        Try
            Dim ApiCall As New eBay.Service.Call.DeleteMyMessagesCall(Context)
            ApiCall.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnMessages)
            ' The API call takes alerts before messages, the reverse of this method's parameter
            ' order.
            ApiCall.DeleteMyMessages(alerts, msgs)
            If ApiCall.ApiResponse.Errors.Count > 0 Then
                MsgBox2.MsgBox3(ApiCall.ApiResponse.Errors(0).LongMessage, "cMyMessage.DeleteMyMessages", MsgBox2.MsgType.ProgramError)
                Return False
            End If


            Return True
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cMyMessage.DeleteMyMessages", MsgBox2.MsgType.APIError)
            Return False
        End Try
    End Function

End Class
