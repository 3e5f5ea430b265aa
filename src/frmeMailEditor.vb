''' <summary>
''' Edits the stored email template for each of five notification types, per current user. Loading
''' the form fills the delay list, the preset-text list and the type list, and selecting the first
''' type triggers loading of that template. Choosing a type reads the user's own emailTemplates row,
''' or else the first row of that type. That read sets the fields below, which Cancel and Save later
''' rely on. Save either updates the user's row or inserts a new one owned by the current user.
''' </summary>
Public Class frmeMailEditor
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' items holds the strings inserted into the message and items2 the labels listed in
    ''' cboPresetText; both are read by the same combo index, so the two comma lists must match
    ''' one-for-one.
    ''' </summary>
    Dim items() As String
    Dim items2() As String
    Dim emailtext As String
    Dim emailsubject As String
    Dim UseTemplate As Boolean
    Dim TimeDelay As Integer
    Dim EmailOnFailure As Boolean
    Dim UserId As Integer
    Dim TemplateType As Integer


    Private Sub txtEditor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Function GetInsertString(ByVal index As Integer) As String

        Return items(index)
    End Function
    Private Sub frmeMailEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DalriRa.cSkinForm.SkinForm(Me)
        Dim emails As New cEmailsInvoices
        Dim i As Integer = 0
        ' Delays 1 to 30 sit at indexes 0 to 29, so a stored TimeDelay of n is shown at index n-1.
        For i = 1 To 30
            cboDelay.Items.Add(i.ToString)
        Next

        cboDelay.SelectedIndex = 0
        Dim itm As String
        Dim itm2 As String
        itm = emails.AutoTextOptions
        itm2 = emails.AutoTextStrings
        Me.items = itm.Split(","c)
        Me.items2 = itm2.Split(","c)
        For Each itm2 In items2
            cboPresetText.Items.Add(itm2)
        Next

        cboPresetText.SelectedIndex = 0

        cboEmailType.Items.Clear()
        cboEmailType.Items.Add("Winning Buyer Notification")
        cboEmailType.Items.Add("Payment Reminder")
        cboEmailType.Items.Add("Payment Received")
        cboEmailType.Items.Add("Item Dispatched")
        cboEmailType.Items.Add("Feedback Reminder")

        ' Setting SelectedIndex raises cboEmailType_SelectedIndexChanged, which loads the first
        ' template into the editor.
        cboEmailType.SelectedIndex = 0
    End Sub

    Private Sub cboEmailType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmailType.SelectedIndexChanged
        Dim rs As ADODB.Recordset
        Dim cmd As String = ""
        rs = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        ' Template types are numbered from 1, one above the combo index; for example, "Payment
        ' Reminder" at index 1 reads TemplateType 2.
        cmd = "Select * from emailTemplates where TemplateType=" & (cboEmailType.SelectedIndex + 1).ToString & " and userid=" & CurrentUserID.ToString
        rs.Open(cmd)
        ' With no row for this user, the query is rerun without the user filter, and the first row
        ' of that type serves as the starting text.
        If rs.EOF Then
            rs.Close()
            cmd = "Select * from emailTemplates where TemplateType=" & (cboEmailType.SelectedIndex + 1).ToString
            rs.Open(cmd)
        End If

        emailtext = CStr(rs.Fields("Message").Value)
        emailsubject = CStr(rs.Fields("subject").Value)
        UseTemplate = CBool(rs.Fields("UseTemplate").Value)
        TimeDelay = CInt(rs.Fields("TimeDelay").Value)
        EmailOnFailure = CBool(rs.Fields("emailonfailure").Value)
        UserId = CInt(rs.Fields("UserId").Value)
        ' A row owned by another user is marked with UserId 0, so Save inserts a new row instead
        ' of overwriting it.
        If UserId <> CInt(CurrentUserID) Then UserId = 0
        TemplateType = CInt(rs.Fields("TemplateType").Value)
        rs.Close()

        txtEditor.Text = emailtext
        txtSubject.Text = emailsubject
        chkUseTemplate.Checked = UseTemplate

        ' A delay of zero or less disables the delay controls, and Save then writes -1.
        If TimeDelay > 0 Then
            cboDelay.Enabled = True
            lblDelay.Enabled = True
            cboDelay.SelectedIndex = TimeDelay - 1
        Else
            lblDelay.Enabled = False
            cboDelay.Enabled = False
        End If

        chkeMailOnFailure.Checked = EmailOnFailure
    End Sub

    Private Sub btnInsertText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertText.Click
        Dim currpos As Integer
        ' Assigning Text resets the caret, so its position is kept first and moved past the
        ' inserted text; for example, caret 10 plus a 6-character string gives 16.
        currpos = txtEditor.SelectionStart
        txtEditor.Text = txtEditor.Text.Insert(currpos, items(cboPresetText.SelectedIndex))
        currpos = currpos + items(cboPresetText.SelectedIndex).Length
        txtEditor.Focus()
        txtEditor.SelectionStart = currpos
    End Sub

    Private Sub btnCancelMods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelMods.Click
        ' Reverts only the message and subject to the last loaded values; the checkboxes and delay
        ' are left as they are.
        txtEditor.Text = emailtext
        txtSubject.Text = emailsubject
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("subject", txtSubject.Text)
        db.UpdateAdd("UseTemplate", chkUseTemplate.Checked)
        If TimeDelay > 0 Then
            db.UpdateAdd("TimeDelay", CInt(cboDelay.Text))
        Else
            db.UpdateAdd("TimeDelay", -1)
        End If
        db.UpdateAdd("emailonfailure", chkeMailOnFailure.Checked)
        db.UpdateAdd("TemplateType", TemplateType)
        db.UpdateAdd("Message", txtEditor.Text)

        Dim ra As Integer
        ' A positive UserId means the loaded row is the current user's, so it is updated by user
        ' and type; otherwise a new row is created, and UserId is set so the next Save updates it.
        If UserId > 0 Then
            ra = db.UpdateWrite("emailTemplates", "userid=" & UserId.ToString & " and templatetype=" & TemplateType.ToString).RecordsAffected
        Else
            db.UpdateAdd("userid", CurrentUserID)

            ra = db.CreateWrite("emailTemplates", "").RecordsAffected
            UserId = CInt(CurrentUserID)
        End If
    End Sub
End Class
