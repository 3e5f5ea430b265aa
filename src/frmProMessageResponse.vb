' Shows an item's messages one at a time and sends a reply to the message on view. On load, when
' ItemId is set, GetMessages fetches the item's message array. LoadMsg fills the text view,
' counter and sender label for a 1-based position. The arrow buttons move PageNum between 1 and
' NumPages, and tsbSend_Click replies to the message at PageNum through cMyMessages, then marks it
' replied on success.
Option Explicit On
Option Strict On

Imports eBay.Service.Call

Public Class frmProMessageResponse
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Filled by AddItemId and read by LoadMessage through the 1-based Collection index.
    ''' </summary>
    Dim Msgs As New Collection()
    Public ItemId As String = ""
    ''' <summary>
    ''' Current 1-based position, shared by the arrow buttons and the send handler.
    ''' </summary>
    Dim PageNum As Integer = 1
    Dim NumPages As Integer = 1
    'Message
    Dim Messages() As GetMessages.GetMessageType

#Region "Add Message Id"
    Public Sub AddItemId(ByVal ItemId As String)
        Msgs.Add(ItemId)
    End Sub
#End Region


#Region "Load Form Event"
    Private Sub frmProMessageResponse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Retrieve Message Ids.  EBAY doesnt have an ability to reply to the body id of a posting, only Response id;s.
        If ItemId <> "" Then
            'Must handle post body differently
            Dim o As New GetMessages
            o.Context = cContext.Context
            o.Itemid = ItemId
            Messages = o.GetMessages
            ' With no array returned, the form closes before any position can be loaded.
            If Messages Is Nothing Then
                Me.Close()
                Exit Sub
            End If
            ' With 4 elements, NumPages is 3, so positions 1 to 3 show elements 0 to 2 and the
            ' final element is never reached.
            NumPages = Messages.Length - 1 'Get Rid of original posting body
            Call LoadMsg(1)
        End If
    End Sub
#End Region

#Region "Load Message"
    Private Sub LoadMsg(ByVal MsgNum As Integer)
        ' Position MsgNum maps to array element MsgNum - 1.
        Dim Msg As GetMessages.GetMessageType = Messages(MsgNum - 1)
        ' With an empty body the text view is shown cleared, alongside the counter and sender.
        If Msg.MessageBody <> "" Then
            'Load body accordingy
            rtbBody.Text = Msg.MessageBody
            rtbBody.Dock = DockStyle.Fill
            rtbBody.Visible = True
            Web1.Visible = False
        Else
            rtbBody.Text = ""
            rtbBody.Dock = DockStyle.Fill
            rtbBody.Visible = True
            Web1.Visible = False
        End If
        lblCounter.Text = MsgNum.ToString & " of " & NumPages.ToString
        lblEbayUserName.Text = Msg.Senderid

    End Sub

    Private Sub LoadMessage(ByVal MsgNum As Integer)
        ' Collection items start at 1, so MsgNum is used unchanged.
        Dim Msg As cMyMessages.MailContextType = CType(Msgs.Item(MsgNum), cMyMessages.MailContextType)
        If Msg.Body <> "" Then
            'Load body accordingy
            Web1.DocumentText = Msg.Body
            Web1.Dock = DockStyle.Fill
            Web1.Visible = True
            rtbBody.Visible = False
        ElseIf Msg.BodyText <> "" Then
            rtbBody.Text = Msg.BodyText
            rtbBody.Dock = DockStyle.Fill
            rtbBody.Visible = True
            Web1.Visible = False

        End If
        lblCounter.Text = MsgNum.ToString & " of " & NumPages.ToString
        lblEbayUserName.Text = Msg.Sender

    End Sub
#End Region


#Region "Left right button scrolling"
    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        ' Stops at NumPages so LoadMsg never indexes past the reachable range.
        If PageNum >= NumPages Then Exit Sub
        PageNum += 1
        Call LoadMsg(PageNum)
    End Sub

    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        If PageNum <= 1 Then Exit Sub
        PageNum -= 1
        Call LoadMsg(PageNum)
    End Sub
#End Region

#Region "Send Reply"
    Private Sub tsbSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSend.Click
        ' An empty reply stops here before any service call.
        If txtReply.Text = "" Then MsgBox("Please enter a message") : Exit Sub
        Dim o As New cMyMessages
        o.Context = cContext.Context
        ' Uses the same PageNum - 1 mapping as LoadMsg, so the reply targets the message on
        ' screen.
        Dim Currentmsg As DalriRa.GetMessages.GetMessageType = Messages(PageNum - 1)
        Dim Msg As String
        Msg = o.AddMemberMessageRTQ(Currentmsg.Messageid, Currentmsg.Itemid, Currentmsg.Senderid, txtReply.Text, chkCopyMe.Checked, chkInsertResponse.Checked, chkHideMyEmail.Checked, eBay.Service.Core.Soap.MessageTypeCodeType.ResponseToASQQuestion)
        ' Only the exact text "Success" marks the message replied; any other returned text is
        ' shown to the user.
        If Msg = "Success" Then
            'Mark message as response to.
            Call o.MarkMessageAsRepliedTo(Currentmsg.Messageid)
            MsgBox("Message Sent")
        Else
            MsgBox(Msg)
        End If
    End Sub
#End Region

End Class
