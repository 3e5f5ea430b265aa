''' <summary>
''' Shows one contact record from the ContactInfo table in thirteen text boxes and lets the user
''' edit and store it. The form opens read-only. The Edit/Save button's caption doubles as the mode
''' flag: the first press unlocks the boxes, and the second writes them back through cDatabase and
''' locks them again. Cancel locks and empties the boxes, then reloads the stored row, which
''' discards typed changes. EnableInputs, SaveValues and LoadValues each list the same boxes, so a
''' new field must be added to all three.
''' </summary>
Public Class sfrmUserDetails

    Private Sub btnEditSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSave.Click

        ' The caption is the only state: any caption other than exactly "Edit" is taken as Save
        ' mode, so renaming it breaks the toggle.
        If btnEditSave.Text = "Edit" Then

            btnEditSave.Text = "Save"
            EnableInputs(True)
            btnCancel.Visible = True
        Else
            ' The caption is reset before saving, so if SaveValues throws, the button reads Edit
            ' while the boxes stay enabled.
            btnEditSave.Text = "Edit"
            SaveValues()
            EnableInputs(False)
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        EnableInputs(False)
        ' With no stored row LoadValues leaves the boxes as they are, so the typed text goes first.
        For Each ctl As Control In New ControlsCollection(Me).Controls
            If TypeOf ctl Is TextBox Then ctl.Text = ""
        Next
        LoadValues()
        btnEditSave.Text = "Edit"
        btnCancel.Visible = False
    End Sub

    Private Sub SaveValues()

        ' Only the final call names the table and criterion, so UpdateInit must come first and
        ' every UpdateAdd must precede the write.
        Dim c As New cDatabase
        c.UpdateInit()

        c.UpdateAdd("Address1", txtAddress1.Text)
        c.UpdateAdd("Address2", txtAddress2.Text)
        c.UpdateAdd("ChequePayableTo", txtChequePayableTo.Text)
        c.UpdateAdd("City", txtCity.Text)
        c.UpdateAdd("CompanyName", txtCompanyName.Text)
        c.UpdateAdd("ContactName", txtContactName.Text)
        c.UpdateAdd("Country", txtCountry.Text)
        c.UpdateAdd("Fax", txtFax.Text)
        c.UpdateAdd("Skype", txtSkype.Text)
        c.UpdateAdd("SkypePassword", txtSkypePassword.Text)
        c.UpdateAdd("State", txtState.Text)
        c.UpdateAdd("Telephone", txtTelephone.Text)
        c.UpdateAdd("ZipCode", txtZipCode.Text)
        ' ContactId is stored as 0, matching the "ContactId=0" criterion passed to the write
        ' below.
        c.UpdateAdd("ContactId", 0)
        c.UpdateOrCreateWrite("ContactInfo", "ContactId=0")

    End Sub

    Private Sub sfrmUserDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        btnCancel.Visible = False
        btnEditSave.Text = "Edit"
        EnableInputs(False)
        ' Inputs are locked before loading, so the form opens read-only whether or not a row
        ' exists.
        LoadValues()
    End Sub

    Private Sub EnableInputs(ByVal state As Boolean)

        txtAddress1.Enabled = state
        txtAddress2.Enabled = state
        txtChequePayableTo.Enabled = state
        txtCity.Enabled = state
        txtCompanyName.Enabled = state
        txtContactName.Enabled = state
        txtCountry.Enabled = state
        txtFax.Enabled = state
        txtSkype.Enabled = state
        txtSkypePassword.Enabled = state
        txtState.Enabled = state
        txtTelephone.Enabled = state
        txtZipCode.Enabled = state


    End Sub

    Private Sub LoadValues()

        Dim adoContactInfo As New ADODB.Recordset
        Dim sSQL As String

        adoContactInfo.ActiveConnection = cnn
        adoContactInfo.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        ' Every row is selected, but only the first one fills the boxes. An empty table leaves
        ' each box with its current text.
        sSQL = "Select * from ContactInfo"

        adoContactInfo.Open(sSQL)

        If Not adoContactInfo.EOF Then

            txtAddress1.Text = DisplayString(adoContactInfo.Fields("Address1").Value)
            txtAddress2.Text = DisplayString(adoContactInfo.Fields("Address2").Value)
            txtChequePayableTo.Text = DisplayString(adoContactInfo.Fields("ChequePayableTo").Value)
            txtCity.Text = DisplayString(adoContactInfo.Fields("City").Value)
            txtCompanyName.Text = DisplayString(adoContactInfo.Fields("CompanyName").Value)
            txtContactName.Text = DisplayString(adoContactInfo.Fields("ContactName").Value)
            txtCountry.Text = DisplayString(adoContactInfo.Fields("Country").Value)
            txtFax.Text = DisplayString(adoContactInfo.Fields("Fax").Value)
            txtSkype.Text = DisplayString(adoContactInfo.Fields("Skype").Value)
            txtSkypePassword.Text = DisplayString(adoContactInfo.Fields("SkypePassword").Value)
            txtState.Text = DisplayString(adoContactInfo.Fields("State").Value)
            txtTelephone.Text = DisplayString(adoContactInfo.Fields("Telephone").Value)
            txtZipCode.Text = DisplayString(adoContactInfo.Fields("ZipCode").Value)

        End If

        ' An error while filling the boxes skips this Close.
        adoContactInfo.Close()


    End Sub

End Class
