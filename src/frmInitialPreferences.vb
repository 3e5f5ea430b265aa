''' <summary>
''' Stores a return postal address and an item location, each only if non-empty, in the current
''' user's UserPreferences row. Both save buttons call SavePreferences before closing. Only the
''' more-preferences button sets an OK result, so a caller using ShowDialog can tell it apart from
''' the other buttons.
''' </summary>
Public Class frmInitialPreferences

   Private Sub lblPayPalLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPayPalLink.LinkClicked

      System.Diagnostics.Process.Start("https://www.paypal.com/uk/mrb/pal=YOUR_REFERRAL_ID")

   End Sub

   Private Sub btnMorePreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMorePreferences.Click

      SavePreferences()

      ' Closing after this keeps OK, whereas btnOK's plain Close leaves a modal dialog's result as
      ' Cancel.
      Me.DialogResult = Windows.Forms.DialogResult.OK
      Me.Close()

   End Sub
   Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

      SavePreferences()
      Me.Close()

   End Sub

   Private Sub SavePreferences()

      Dim Preferences As New cDatabase
      Dim Result As cDatabase.ResultType


      ' An empty box is skipped, so a stored address stays unchanged rather than being blanked.
      If Me.txtPostalReturnAddress.Text <> "" Then
         Preferences.UpdateInit()
         Preferences.UpdateAdd("SenderAddress", Me.txtPostalReturnAddress.Text)
         Result = Preferences.UpdateWrite("UserPreferences", "UserID=" & CurrentUserID.ToString)
         ' Zero rows updated means the user has no preferences row yet, so UserId is added to the
         ' pending fields and a new row is created instead.
         If Result.RecordsAffected = 0 Then

            Preferences.UpdateAdd("UserId", CurrentUserID.ToString)
            Result = Preferences.CreateWrite("UserPreferences", "")

         End If

      End If

      If Me.txtItemLocation.Text <> "" Then
         Preferences.UpdateInit()
         Preferences.UpdateAdd("ItemLocation", Me.txtItemLocation.Text)
         Result = Preferences.UpdateWrite("UserPreferences", "UserID=" & CurrentUserID.ToString)
         If Result.RecordsAffected = 0 Then

            Preferences.UpdateAdd("UserId", CurrentUserID.ToString)
            Result = Preferences.CreateWrite("UserPreferences", "")

         End If

      End If




   End Sub

   Private Sub frmInitialPreferences_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

   End Sub

   ''' <summary>
   ''' Closes without saving anything typed.
   ''' </summary>
   Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
      Me.Close()
   End Sub
End Class
