''' <summary>
''' Sends eBay member messages through three calls that share one pattern: build the SDK call object
''' from the public Context, send, and return the response's Ack as text. The bidder batch takes a
''' prebuilt request collection, while the two single-recipient methods first wrap one recipient and
''' body into a MemberMessageType. Any exception is shown through MsgBox2.MsgBox3 and yields an
''' empty string, so callers must treat "" as failure.
''' </summary>
Public Class cAddMemberMessage

    Public Context As eBay.Service.Core.Sdk.ApiContext

    'ebay.com
    'http://developer.ebay.com/DevZone/Messaging-Trading-Partners/Concepts/MessagingAPIGuide.html
    'https://api.ebay.com/ws/api.dll

    'Sandbox
    'http://developer.ebay.com/DevZone/Sessions/Concepts/MakingServiceCallHTTPPOST.html
    'https://api.sandbox.ebay.com/ws/api.dll
    Public Function AddMemberMessagesAAQToBidder(ByVal RequestContainer As eBay.Service.Core.Soap.AddMemberMessagesAAQToBidderRequestContainerTypeCollection) As String
        ' Stays empty if anything in the Try throws, so an empty return means no Ack was read.
        Dim Ack As String = ""
        Try

            Dim apiAddMemberMessagesAAQToBidder As New eBay.Service.Call.AddMemberMessagesAAQToBidderCall(Context)

            apiAddMemberMessagesAAQToBidder.AddMemberMessagesAAQToBidder(RequestContainer)

            ' Read only after the send returns, and turned into the Ack enum name as text, such as
            ' Success, so callers can compare strings without the SDK types.
            Ack = apiAddMemberMessagesAAQToBidder.ApiResponse.Ack.ToString

        Catch ex As Exception
            ' The method name in the caption shows which of the three calls failed.
            MsgBox2.MsgBox3(ex.Message, "cAddMemberMessage - AddMemberMessagesAAQToBidder", MsgBox2.MsgType.APIError)
        End Try

        Return Ack
    End Function

    ''' <summary>
    ''' Replies on the given item; ParentMessageID ties the reply to the earlier message, and the
    ''' three flags map onto the message's public, email copy and hide-address settings.
    ''' </summary>
    Public Function AddMemberMessageAAQToPartner(ByVal ParentMessageID As String, _
                                                 ByVal ItemID As String, _
                                                 ByVal Recipient As String, _
                                                 ByVal MessageText As String, _
                                                 ByVal CopySender As Boolean, _
                                                 ByVal MakePublic As Boolean, _
                                                 ByVal HideSender As Boolean) As String

        Dim Ack As String = ""

        Try
            Dim apiAddMemberMessageAAQToPartner As New eBay.Service.Call.AddMemberMessageAAQToPartnerCall(Context)
            Dim Message As New eBay.Service.Core.Soap.MemberMessageType
            Message.MessageType = eBay.Service.Core.Soap.MessageTypeCodeType.ResponseToASQQuestion
            Message.ParentMessageID = ParentMessageID

            ' RecipientID is a collection, so a new one is made and the single recipient added;
            ' the message is addressed to this one user.
            Message.RecipientID = New eBay.Service.Core.Soap.StringCollection
            Message.RecipientID.Add(Recipient)
            Message.Body = MessageText
            Message.DisplayToPublic = MakePublic
            Message.EmailCopyToSender = CopySender
            Message.HideSendersEmailAddress = HideSender
            apiAddMemberMessageAAQToPartner.AddMemberMessageAAQToPartner(ItemID, Message)

            Ack = apiAddMemberMessageAAQToPartner.ApiResponse.Ack.ToString

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cAddMemberMessage - AddMemberMessageAAQToPartner", MsgBox2.MsgType.APIError)
        End Try

        Return Ack
    End Function

    ''' <summary>
    ''' Builds the same message as AddMemberMessageAAQToPartner, including the ResponseToASQQuestion
    ''' type, but sends it through the RTQ call.
    ''' </summary>
    Public Function AddMemberMessageRTQ(ByVal ParentMessageID As String, _
                                        ByVal ItemID As String, _
                                        ByVal Recipient As String, _
                                        ByVal MessageText As String, _
                                        ByVal CopySender As Boolean, _
                                        ByVal MakePublic As Boolean, _
                                        ByVal HideSender As Boolean) As String
        Dim Ack As String = ""

        Try
            Dim apiAddMemberMessageRTQ As New eBay.Service.Call.AddMemberMessageRTQCall(Context)
            Dim Message As New eBay.Service.Core.Soap.MemberMessageType
            Message.MessageType = eBay.Service.Core.Soap.MessageTypeCodeType.ResponseToASQQuestion
            Message.ParentMessageID = ParentMessageID

            Message.RecipientID = New eBay.Service.Core.Soap.StringCollection
            Message.RecipientID.Add(Recipient)
            Message.Body = MessageText
            Message.DisplayToPublic = MakePublic
            Message.EmailCopyToSender = CopySender
            Message.HideSendersEmailAddress = HideSender
            apiAddMemberMessageRTQ.AddMemberMessageRTQ(ItemID, Message)

            Ack = apiAddMemberMessageRTQ.ApiResponse.Ack.ToString

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cAddMemberMessage - AddMemberMessageRTQ", MsgBox2.MsgType.APIError)
        End Try

        Return Ack
    End Function

End Class
