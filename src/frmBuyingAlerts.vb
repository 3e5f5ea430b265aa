''' <summary>
''' Turns a user's close into a hide, so the same form instance can be shown again later.
''' </summary>
Public Class frmBuyingAlerts

    Private Sub frmBuyingAlerts_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Other close reasons, such as application exit or Windows shutdown, still let the form
        ' close.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
