' Implements a reply window for a received message. On load it fills the recipient, subject and
' original body from MailContext, and builds up to five quick-text buttons from the SetText table
' for the account. It then decides which send channels are usable (eBay message, SMTP or both),
' based on the message type, the parent message id and the sender's email address. A quick-text
' button loads its stored text, runs it through cSetText with the mail context and replaces the
' reply body. Send calls SendMessage and/or SendSMTP, which set SendFailed on a non-success result
' so that the click handler stops before marking the message read. On closing, the chosen channel
' is saved to the settings, and MailSent is raised if a send succeeded.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk

Public Class frmReply
    Public Context As ApiContext = cContext.Context ' Setting up Token
    Public MailContext As cMyMessages.MailContextType = New cMyMessages.MailContextType()
    Public MessageId As String

    Public Event MailSent()

    ''' <summary>
    ''' Index 0 is unused. Slots 1 to 5 hold the quick-text buttons, which are wired up in Load.
    ''' </summary>
    Dim stButtons(5) As ToolStripButton
    ''' <summary>
    ''' Set after a successful send and read in FormClosing to decide whether MailSent is raised.
    ''' </summary>
    Dim MessageSent As Boolean = False
    ''' <summary>
    ''' Reset at the start of each Send click. SendMessage and SendSMTP set it on failure so the
    ''' caller stops before marking the message read.
    ''' </summary>
    Dim SendFailed As Boolean = False

    Private Sub frmReply_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        rtbMessage.Focus()
    End Sub

    Private Sub frmReply_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The saved code matches what Load reads back: 0 is eBay, 1 is SMTP, and any other value
        ' is Both.
        Dim i As Integer = 0
        If radSendeBayMsgs.Checked Then
            i = 0
        ElseIf radSendSMTP.Checked Then
            i = 1
        Else
            i = 2
        End If

        My.Settings.SendOptions = CStr(i)
        My.Settings.Save()

        If MessageSent Then
            RaiseEvent MailSent()
        End If
    End Sub

    ''' <summary>
    ''' Hides all five buttons, then shows one per SetText row for the account, in recordset order.
    ''' Rows beyond the fifth are ignored. For example, with three rows, buttons 1 to 3 show and
    ''' buttons 4 and 5 stay hidden.
    ''' </summary>
    Private Sub UpdateSetTextButtons(ByVal AccountId As Integer)
        Dim i As Integer = 1
        For i = 1 To 5
            stButtons(i).Visible = False
        Next
        Dim rs As New ADODB.Recordset()
        i = 1
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Dim s As String = "Select * from SetText where AccountId=" & AccountId.ToString
        rs.Open(s)
        While Not rs.EOF() AndAlso i <= 5
            stButtons(i).Text = rs.Fields("SetTextName").Value
            ' The row id kept in Tag is what InsertSetText later uses to fetch the full text.
            stButtons(i).Tag = rs.Fields("SetTextId").Value
            stButtons(i).Visible = True
            i += 1
            rs.MoveNext()
        End While
        rs.Close()

    End Sub

    Private Sub frmReply_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' These assignments must come before UpdateSetTextButtons, which indexes into stButtons.
        stButtons(1) = tsbSetText1
        stButtons(2) = tsbSetText2
        stButtons(3) = tsbSetText3
        stButtons(4) = tsbSetText4
        stButtons(5) = tsbSetText5

        Dim i As Integer
        For i = 1 To 5
            AddHandler stButtons(i).Click, AddressOf tsbSetText_Click
            stButtons(i).Visible = False
        Next

        UpdateSetTextButtons(CInt(Me.MailContext.UserId))

        txtEmail.Text = Me.MailContext.eMail
        txtTo.Text = Me.MailContext.Sender
        txtSubject.Text = "Re : " & Me.MailContext.Subject
        MessageId = Me.MailContext.MessageId

        Me.Text = "Send eBay Message to " & MailContext.Sender

        Dim d As Integer = 0
        d = CInt(My.Settings.SendOptions)

        If d = 0 Then
            radSendeBayMsgs.Checked = True
        ElseIf d = 1 Then
            radSendSMTP.Checked = True
        Else
            radSendBoth.Checked = True
        End If

        ' Without a sender address, only the eBay channel is possible.
        If MailContext.SenderEmailAddress = "" Then
            radSendBoth.Enabled = False
            radSendSMTP.Enabled = False
            radSendeBayMsgs.Checked = True
        End If

        ' Only these three message types can be answered through eBay messages. For any other
        ' type, SMTP is checked if it is enabled; otherwise no channel stays checked.
        If (Me.MailContext.MessageType <> MessageTypeCodeType.AskSellerQuestion.ToString) And (Me.MailContext.MessageType <> MessageTypeCodeType.ContactTransactionPartner.ToString) And (Me.MailContext.MessageType <> MessageTypeCodeType.ResponseToASQQuestion.ToString) Then
            radSendeBayMsgs.Enabled = False
            radSendBoth.Enabled = False
            If radSendeBayMsgs.Checked Or radSendBoth.Checked Then
                radSendeBayMsgs.Checked = False
                radSendSMTP.Checked = radSendSMTP.Enabled
            End If
        End If

        ' With no parent message, only SMTP can stay enabled, and only when there is an email address.
        If Me.MailContext.ParentMessageId = "" Then
            radSendBoth.Enabled = False
            radSendSMTP.Enabled = (MailContext.SenderEmailAddress <> "")
            radSendSMTP.Checked = radSendSMTP.Enabled

            radSendeBayMsgs.Checked = False
            radSendeBayMsgs.Enabled = False
        End If

        ' Each earlier block can only narrow the choices. This final step makes eBay the default
        ' whenever it is still enabled, overriding the saved setting. For example, a saved 1
        ' (SMTP) on an AskSellerQuestion with a parent id ends with eBay checked.
        If radSendeBayMsgs.Enabled Then
            radSendeBayMsgs.Checked = True
        End If
        ' With no way left to send, Send stays off.
        tsbSend.Enabled = radSendeBayMsgs.Checked Or radSendSMTP.Checked Or radSendBoth.Checked

        Me.txtBodyText.Text = Me.MailContext.BodyText
        Me.rtbMessage.Text = ""

        LoadItemInfo()
    End Sub

    ''' <summary>
    ''' Hides the details panel when there is no item id. Returns Nothing on both paths, so its
    ''' effect is the labels and MailContext.ItemTitle.
    ''' </summary>
    Private Function LoadItemInfo() As cItemInfo.ItemType

        Dim ItemDetail As cItemInfo.ItemType

        If MailContext.ItemId = "" Then
            tlpItemDetails.Visible = False
            Return Nothing
        End If

        tlpItemDetails.Visible = True

        lblItemNumber.Text = MailContext.ItemId

        cItemInfo.Context = Context

        ItemDetail = cItemInfo.GetItemInfo(MailContext.ItemId)

        lblItemTitle.Text = ItemDetail.iTitle
        ' Kept on MailContext, which InsertSetText later hands to cSetText.
        MailContext.ItemTitle = ItemDetail.iTitle
        lblStartPrice.Text = ItemDetail.iStartPrice
        lblDuration.Text = ItemDetail.iDuration
        lblEndPrice.Visible = False

        Return Nothing
    End Function

    Private Sub tsbSetText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A result of -1 means the clicked control was not matched, and nothing is inserted.
        Dim i As Integer = GetIndex(sender)
        If i > -1 Then
            InsertSetText(i)
        End If

    End Sub

    ''' <summary>
    ''' Looks up the text by the button's Tag id and passes it, with MailContext, through
    ''' cSetText.ReplaceSetText. The result replaces the reply body rather than appending to it. If
    ''' no row matches, an empty string is passed.
    ''' </summary>
    Private Sub InsertSetText(ByVal index As Integer)
        Dim rs As ADODB.Recordset

        Dim SetText As String = ""

        rs = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Dim sql As String = "Select SetText from SetText where SetTextId=" & stButtons(index).Tag
        rs.Open(sql)

        If Not rs.EOF Then
            SetText = rs.Fields("SetText").Value
        End If
        rs.Close()

        Dim MailString As String = ""
        Dim st As cSetText = New cSetText()
        st.MailContext = MailContext
        MailString = st.ReplaceSetText(SetText)

        Me.rtbMessage.Text = MailString
    End Sub

    ''' <summary>
    ''' Each channel is sent first, and the message is marked read only after that send succeeds.
    ''' With Both, a failed eBay send stops before SMTP is tried. A failed SMTP send after a
    ''' successful eBay send leaves MessageSent true but shows no "Message Sent" box.
    ''' </summary>
    Private Sub tsbSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSend.Click
        Dim timestamp As Date = Now()
        SendFailed = False

        If radSendeBayMsgs.Checked Then
            SendMessage(timestamp)
            If SendFailed Then Exit Sub
            MarkAsRead(Me.MailContext.MessageId)
        ElseIf radSendSMTP.Checked Then
            SendSMTP(timestamp)
            If SendFailed Then Exit Sub
            MarkSMTPAsRead(Me.MailContext.MessageId)
        ElseIf radSendBoth.Checked Then
            SendMessage(timestamp)
            If SendFailed Then Exit Sub
            MarkAsRead(Me.MailContext.MessageId)
            MessageSent = True
            SendSMTP(timestamp)
            If SendFailed Then Exit Sub
            MarkSMTPAsRead(Me.MailContext.MessageId)
        End If

        MsgBox("Message Sent")

        MessageSent = True

    End Sub

    ''' <summary>
    ''' Sets IsRead in the local MyMsgsMessages table. Single quotes in the id are doubled so it
    ''' stays inside the quoted literal of the where clause.
    ''' </summary>
    Private Sub MarkSMTPAsRead(ByVal MessageId As String)
        Dim d As cDatabase
        d = New cDatabase
        d.UpdateInit()
        d.UpdateAdd("IsRead", True)
        Dim i As Integer = d.UpdateWrite("MyMsgsMessages", "MessageId='" & Replace(MessageId, "'", "''") & "'").RecordsAffected
    End Sub

    ''' <summary>
    ''' Marks the message read on eBay through cMyMessages, then marks it locally through
    ''' MarkSMTPAsRead.
    ''' </summary>
    Private Sub MarkAsRead(ByVal MessageId As String)
        Dim sc As StringCollection = New StringCollection()
        Dim mm As cMyMessages
        sc.Add(MessageId)
        mm = New cMyMessages
        mm.Context = Me.Context
        mm.MarkMessagesAsRead(sc)
        MarkSMTPAsRead(MessageId)
    End Sub

    Private Sub SendSMTP(ByVal timestamp As Date)
        Dim mm As cMyMessages

        mm = New cMyMessages
        ' Sets up the shared context for the selected user before any send.
        cDBInfo.SetContext(Context, MailContext.UserName)
        mm.Context = Context
        mm.MailContext = MailContext

        Dim s As String = ""

        ' The SMTP server and credentials come from the current account, and the reply goes to the
        ' original sender's address.
        Dim ad As cAccounts.AccountDetailsType = cAccounts.p_CurrentAccount
        s = cSMTP.SendMail(MailContext.SenderEmailAddress, ad.SenderEmail, txtSubject.Text, rtbMessage.Text, ad.SMTPServer, ad.SMTPUserName, ad.SMTPPassword)

        ' Success only when SendMail returns the text of AckCodeType.Success. Any other string is
        ' shown as the error.
        If s = AckCodeType.Success.ToString Then
        Else
            MsgBox("SMTP Message NOT SENT - Error " & s)
            SendFailed = True
        End If

    End Sub

    ''' <summary>
    ''' Sends through eBay member messaging as a reply to ParentMessageId, passing the copy, public
    ''' and hide-sender check boxes as they stand.
    ''' </summary>
    Private Sub SendMessage(ByVal timestamp As Date)
        Dim mm As cMyMessages

        mm = New cMyMessages
        cDBInfo.SetContext(Context, MailContext.UserName)
        mm.Context = Context
        mm.MailContext = MailContext

        Dim s As String = ""

        ' A question, or a response to one, is answered as ResponseToASQQuestion. For any other
        ' type than these three, s stays empty and "NOT SENT" is shown.
        If MailContext.MessageType = MessageTypeCodeType.AskSellerQuestion.ToString Or MailContext.MessageType = MessageTypeCodeType.ResponseToASQQuestion.ToString Then
            s = mm.AddMemberMessageRTQ(MailContext.ParentMessageId, MailContext.ItemId, MailContext.Sender, rtbMessage.Text, chkCopySender.Checked, chkMakePublic.Checked, chkHideSender.Checked, MessageTypeCodeType.ResponseToASQQuestion)
        ElseIf MailContext.MessageType = MessageTypeCodeType.ContactTransactionPartner.ToString Then
            s = mm.AddMemberMessageAAQToPartner(MailContext.ParentMessageId, MailContext.ItemId, MailContext.Sender, rtbMessage.Text, chkCopySender.Checked, chkMakePublic.Checked, chkHideSender.Checked)
        End If

        ' Both eBay calls are treated as successful only when they return the text of
        ' AckCodeType.Success.
        If s = AckCodeType.Success.ToString Then
        Else
            MsgBox("Message NOT SENT")
            SendFailed = True
        End If

    End Sub

End Class
