''' <summary>
''' On load, the day-count list is refilled with 7 days, 28 days and All Time (stored as 0) and the
''' first entry is preselected, so clicking Send can read the selected entry's itemdata as numDays.
''' </summary>
Public Class frmResendPhotos

    Private Sub frmResendPhotos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cboNumDays.Items.Clear()

        Me.cboNumDays.Items.Add(New ComboListBox("7 days", 7))
        Me.cboNumDays.Items.Add(New ComboListBox("28 days", 28))
        Me.cboNumDays.Items.Add(New ComboListBox("All Time", 0))
        Me.cboNumDays.SelectedIndex = 0
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Dim numDays As Integer = Me.cboNumDays.SelectedItem.itemdata

    End Sub
End Class
