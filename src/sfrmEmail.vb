''' <summary>
''' Shows a ContactInfo row through one shared cFieldFiller and switches it between locked and
''' editable; Load must run Init, the extra ContactId value, AddFields, locking and ReadFields in
''' that order.
''' </summary>
Public Class sfrmEmail
    Dim c_FF As New cFieldFiller

    Private Sub btnEditSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSave.Click
        ' The button caption is the mode flag: "Edit" means input is locked, so a click unlocks
        ' it.
        If Me.btnEditSave.Text = "Edit" Then
            Me.btnEditSave.Text = "Save"
            c_FF.EnableInput(True)
            Me.btnCancel.Visible = True
        Else
            Me.btnEditSave.Text = "Edit"
            c_FF.AddFields(Me)
            c_FF.SaveFields("ContactInfo", "ContactId=0")
            c_FF.EnableInput(False)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        c_FF.EnableInput(False)
        Me.btnEditSave.Text = "Edit"
        Me.btnCancel.Visible = False
        ' Cancel locks input and calls ReadFields again without saving.
        c_FF.ReadFields()
    End Sub

    Private Sub sfrmEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        c_FF.Init("Select * from ContactInfo")
        ' The row is kept under ContactId 0, as User Details keeps it, so Save finds it again.
        c_FF.AddAdditionalValue("ContactId", 0)
        c_FF.AddFields(Me)
        c_FF.EnableInput(False)
        c_FF.ReadFields()
    End Sub
End Class
