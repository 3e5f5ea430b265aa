''' <summary>
''' Lists the users stored in the Users table in a combo box so one can be picked for the next
''' start, or a new one added. Load skins the form and fills the combo from the shared cnn
''' connection. Change User writes the chosen UserID to CurrentSettings.NewUserID and closes with
''' OK. OK closes with Cancel. Add New User opens frmNewUser modally, then refills the combo and
''' selects the typed name.
''' </summary>
Public Class frmUsers
    Public Context As eBay.Service.Core.Sdk.ApiContext

    Private Sub frmUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SkinForm(Me)
        ReloadCombo()
    End Sub
    Private Sub ReloadCombo()
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        ' Clearing first keeps entries from doubling when this runs again after a user is added.
        cmbUsers.Items.Clear()
        Dim SQL As String
        SQL = "Select * from Users"
        rs.Open(SQL)
        Do While Not rs.EOF
            cmbUsers.Items.Add(New ComboListBox(rs.Fields.Item("UserName").Value, rs.Fields.Item("UserID").Value))
            rs.MoveNext()
        Loop
        rs.Close()
        If cmbUsers.Items.Count > 0 Then
            ' FindString finds the first item starting with the text, ignoring case, so "bob" can
            ' select "bobby"; with no match it returns -1, leaving nothing selected.
            cmbUsers.SelectedIndex = cmbUsers.FindString(CurrentUserName)
        End If
    End Sub


    Private Sub hgbChangeUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChangeUser.Click
        If cmbUsers.SelectedItem Is Nothing Then Exit Sub
        ' The item's data carries the UserID; without it there is nothing to store.
        If cmbUsers.SelectedItem.itemdata Is Nothing Then Exit Sub
        Dim SQL As String = "update CurrentSettings set NewUserID=" & cmbUsers.SelectedItem.itemdata.ToString
        cnn.Execute(SQL)
        MsgBoxA("When the program is restarted the new user will be used")
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAddNewUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewUser.Click
        Dim x As New frmNewUser
        x.Context = Me.Context
        x.ShowDialog()
        ReloadCombo()
        ' The typed name is read before Dispose, while the dialog's controls still exist.
        cmbUsers.SelectedIndex = cmbUsers.FindString(x.txtUserName.Text)
        x.Dispose()
    End Sub

End Class
