''' <summary>
''' Composes one message and subject containing placeholders and mails a personalised copy to each
''' queued recipient. AddRecipient only fills RecipientCollection, and Load copies that collection
''' into the list view, so recipients added after Load are sent but not listed until LoadRecipients
''' runs again. Selecting a recipient writes its item and address into the shared MailContext.
''' RefreshDisplay reads MailContext to expand placeholders for the preview, and the send loop
''' rewrites it for each recipient before expanding.
''' </summary>
Public Class frmSendEmail
    ''' <summary>
    ''' Sized 0 to 5, but only indices 1 to 5 are used, one for each quick-text toolbar button.
    ''' </summary>
    Private stButtons(5) As ToolStripButton
    Public MailContext As cMyMessages.MailContextType
    ''' <summary>
    ''' Holds one cSMTP.SendEmailType for each distinct item id; both the list view and the send
    ''' loop read from it.
    ''' </summary>
    Private RecipientCollection As New Collection

    ''' <summary>
    ''' Empty recipients and the literal "Invalid Request" are ignored. An order id is first turned
    ''' into its first item id, so duplicates are checked on item ids only, never on addresses. For
    ''' example, two orders with the same first item give one entry, and only the first address is
    ''' kept.
    ''' </summary>
    Public Sub AddRecipient(ByVal Recipient As String, ByVal ItemId As String, ByVal IsOrderId As Boolean)
        If Recipient = "Invalid Request" Then
            Exit Sub
        ElseIf Recipient = "" Then
            Exit Sub
        Else
            If IsOrderId = True Then
                ItemId = cOrders.GetFirstItemInOrder(ItemId)
            End If

            Dim SendEmailVar As cSMTP.SendEmailType
            Dim Exists As Boolean = False
            For Each SendEmailVar In RecipientCollection
                If SendEmailVar.ItemId = ItemId Then
                    Exists = True
                    Exit Sub
                End If
            Next

            SendEmailVar = New cSMTP.SendEmailType
            SendEmailVar.EmailAddress = Recipient
            SendEmailVar.ItemId = ItemId
            RecipientCollection.Add(SendEmailVar)
        End If
    End Sub

    ''' <summary>
    ''' Hides all five buttons first so that none stays visible from an earlier account. It then
    ''' shows at most five SetText rows for the account and ignores any further rows. Each Tag keeps
    ''' SetTextId, which InsertSetText reads later.
    ''' </summary>
    Private Sub UpdateSetTextButtons(ByVal AccountId As Integer)
        Dim i As Integer
        For i = 1 To 5
            stButtons(i).Visible = False
        Next
        i = 1
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        Dim SQL As String = "Select * from SetText where AccountId=" & AccountId.ToString
        rs.Open(SQL)
        Do While rs.EOF = False AndAlso i <= 5
            stButtons(i).Text = rs.Fields("SetTextName").Value
            stButtons(i).Tag = rs.Fields("SetTextId").Value
            stButtons(i).Visible = True
            i = i + 1
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    Private Sub frmSendEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The array must be filled before UpdateSetTextButtons, which indexes it directly.
        stButtons(1) = tsbSetText1
        stButtons(2) = tsbSetText2
        stButtons(3) = tsbSetText3
        stButtons(4) = tsbSetText4
        stButtons(5) = tsbSetText5
        Dim i As Integer
        For i = 1 To 5
            ' All five buttons share one handler, which maps the sender back to its slot.
            AddHandler stButtons(i).Click, AddressOf tsbSetText_Click
            stButtons(i).Visible = False
        Next
        UpdateSetTextButtons(0)
        LoadRecipients()
        InitializeContextMenu()
    End Sub

    ''' <summary>
    ''' Menu captions are the SetTextArray tokens with their braces removed. cmnuSetText_ItemClicked
    ''' turns a caption back into a SetTextType name, so the captions must stay in step with that
    ''' enum.
    ''' </summary>
    Private Sub InitializeContextMenu()
        Dim st As New cSetText
        Dim i As Integer
        Dim s As String

        For i = 0 To UBound(st.SetTextArray)
            s = ""
            s = Replace(st.SetTextArray(i), "{", "")
            s = Replace(s, "}", "")
            cmnuSetText.Items.Add(s)
        Next
    End Sub

    Private Sub LoadRecipients()
        lstRecipients.Items.Clear()
        Dim SendEmailVar As cSMTP.SendEmailType
        Dim lstVar As ListViewItem
        For Each SendEmailVar In RecipientCollection
            lstVar = New ListViewItem(SendEmailVar.ItemId)
            lstVar.SubItems.Add(SendEmailVar.EmailAddress)
            lstRecipients.Items.Add(lstVar)
        Next
        ' Selecting the first row loads MailContext, so the preview shows real values instead of
        ' an empty context.
        If lstRecipients.Items.Count > 0 Then
            SelectItem(0)
        End If
    End Sub

    Private Sub tsbSetText_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim index As Integer = GetIndex(sender)
        ' GetIndex gives -1 when the sender is not one of the array's buttons.
        If index > -1 Then
            InsertSetText(index)
        End If
    End Sub

    ''' <summary>
    ''' Inserts Text into the message.
    ''' </summary>
    Private Sub InsertSetText(ByVal index As Integer)
        ' The stored text replaces the whole message and subject rather than being inserted at the
        ' caret. If no row matches the Tag, both are cleared.
        Dim msg As String = ""
        Dim subject As String = ""
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        Dim SQL As String = "Select * from SetText where SetTextId=" & stButtons(index).Tag
        rs.Open(SQL)
        If rs.EOF = False Then
            msg = rs.Fields("SetText").Value
            subject = DisplayString(rs.Fields("SetTextSubject").Value)
        End If
        rs.Close()
        rtbMessage.Text = msg
        txtSubject.Text = subject
        ' Re-expands the preview against whichever recipient is currently in MailContext.
        RefreshDisplay()
    End Sub

    Private Sub tsbSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSend.Click
        Dim st As cSetText
        Dim msgFrom As String
        Dim tsst As cSMTP.SendEmailType
        Dim msg As String
        Dim ItemInfo As cItemInfo.ItemType
        Dim ItemId As String
        Dim Subj As String
        ' Settings are reloaded on each send. A blank server name stops the send before any mail
        ' goes out.
        cSMTP.GetEmailSettings()

        If cSMTP.EmailSettings.SMTPServerName = "" Then
            MsgBox("Please setup eMail Settings in Admin>Options")
            Exit Sub
        End If
        Dim cs As cSMTP.EmailSettingsType = cSMTP.EmailSettings

        Dim TotSent As Integer = 0
        Dim TotRecipients As Integer
        Dim ms As String
        TotRecipients = RecipientCollection.Count
        ' The bar advances only on successful sends, so failures leave it short of Maximum.
        ToolStripProgressBar1.Maximum = TotRecipients
        For Each tsst In RecipientCollection
            ItemId = tsst.ItemId
            ' Item id, recipient and title are refreshed for each recipient before placeholders are replaced.
            MailContext.ItemId = ItemId
            MailContext.Sender = tsst.EmailAddress
            ItemInfo = cItemInfo.GetItemInfo(ItemId)
            MailContext.ItemTitle = ItemInfo.iTitle
            msgFrom = ""
            ' A fresh cSetText gets a copy of the current context for each recipient. After the
            ' loop, MailContext is left holding the last recipient's values.
            st = New cSetText
            st.MailContext = MailContext
            msgFrom = st.ReplaceSetText(rtbMessage.Text)
            msg = msgFrom
            msgFrom = ""
            msgFrom = st.ReplaceSetText(txtSubject.Text)
            Subj = msgFrom
            ms = cSMTP.SendMail(tsst.EmailAddress, cs.SenderEmailAddress, Subj, msg, cs.SMTPServerName, cs.SMTPUserName, cs.SMTPPassword)
            ' The copy to the sender uses the same expanded text, and its result is not counted.
            If chkCopyMe.Checked = True Then
                cSMTP.SendMail(cs.SenderEmailAddress, cs.SenderEmailAddress, Subj, msg, cs.SMTPServerName, cs.SMTPUserName, cs.SMTPPassword)
            End If
            ' Only the exact return string "Success" counts as sent.
            If ms = "Success" Then
                TotSent = TotSent + 1
            End If
            ToolStripStatusLabel1.Text = TotSent.ToString & " emails of " & TotRecipients.ToString & " sent"
            ToolStripProgressBar1.Value = TotSent
        Next
        MsgBox(TotSent.ToString & " emails of " & TotRecipients.ToString & " sent")
    End Sub

    Private Sub lstRecipients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstRecipients.SelectedIndexChanged

        ' The event also fires when a row is deselected, leaving nothing selected, so this guard
        ' prevents indexing an empty selection.
        If lstRecipients.SelectedItems.Count < 1 Then
            Exit Sub
        End If
        Dim index As Integer = lstRecipients.SelectedIndices(0)
        SelectItem(index)
    End Sub
    Private Sub SelectItem(ByVal index As Integer)
        ' Column 0 holds the item id and column 1 the address, the same layout LoadRecipients
        ' builds.
        Dim lstvar As ListViewItem = lstRecipients.Items(index)
        Dim Email, ItemId As String
        Dim ItemInfo As cItemInfo.ItemType
        ItemId = lstvar.SubItems(0).Text
        Email = lstvar.SubItems(1).Text
        MailContext.eMail = Email
        MailContext.Sender = Email
        MailContext.ItemId = ItemId
        ItemInfo = cItemInfo.GetItemInfo(ItemId)
        MailContext.ItemTitle = ItemInfo.iTitle
        RefreshDisplay()
    End Sub
    Private Sub RefreshDisplay()
        Dim msgFrom As String = ""
        Dim st As New cSetText
        st.MailContext = MailContext
        msgFrom = st.ReplaceSetText(rtbMessage.Text)
        rtbPreview.Text = msgFrom
        msgFrom = ""
        msgFrom = st.ReplaceSetText(txtSubject.Text)
        txtPreviewSubject.Text = msgFrom
    End Sub
    Private Sub chkPreview_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPreview.CheckedChanged
        ' The editor and preview controls swap places. The preview is refreshed only when it
        ' becomes visible, so typed edits show up there.
        rtbMessage.Visible = Not chkPreview.Checked
        rtbPreview.Visible = chkPreview.Checked
        txtSubject.Visible = Not chkPreview.Checked
        txtPreviewSubject.Visible = chkPreview.Checked
        If chkPreview.Checked = True Then
            RefreshDisplay()
        End If
    End Sub
    ''' <summary>
    ''' Maps a clicked caption back to its placeholder, for example a caption "X" made from "{X}"
    ''' becomes "s_X". Parsing that name gives the enum value that indexes SetTextArray, so "{X}"
    ''' itself is inserted at the caret. Enum.Parse throws if no member matches. If neither editor
    ''' has focus, nothing is inserted.
    ''' </summary>
    Private Sub cmnuSetText_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmnuSetText.ItemClicked
        Dim setText As String
        Dim pos As Integer
        Dim st As cSetText
        Dim tt As cSetText.SetTextType

        setText = e.ClickedItem.Text
        st = New cSetText
        setText = "s_" & setText
        'get enumerated value of the menu item. The menu item values match the enumerated list
        tt = [Enum].Parse(GetType(cSetText.SetTextType), setText)
        'determine if subject or message is in focus
        If rtbMessage.Focused = True Then
            pos = rtbMessage.SelectionStart
            ' Assigning Text moves the caret, so it is placed after the inserted token again.
            rtbMessage.Text = rtbMessage.Text.Insert(pos, st.SetTextArray(tt))
            rtbMessage.SelectionStart = pos + st.SetTextArray(tt).Length
        ElseIf txtSubject.Focused = True Then
            pos = txtSubject.SelectionStart
            ' The subject box gets the same insertion and caret handling as the message.
            txtSubject.Text = txtSubject.Text.Insert(pos, st.SetTextArray(tt))
            txtSubject.SelectionStart = pos + st.SetTextArray(tt).Length
        End If
        'close context menu
        cmnuSetText.Close()
    End Sub
End Class
