''' <summary>
''' Applies the shared skin to this form when it loads.
''' </summary>
Public Class frmGetAccount

    Private Sub frmGetAccount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Call cSkinForm.SkinForm(Me)
    End Sub
End Class
