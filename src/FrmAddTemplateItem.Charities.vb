' Fills the charity controls on the add-template-item form and links them to the donate checkbox.
' One dropdown offers fixed percentages from 10 % to 100 %. The other lists the charities returned
' by cCharities.GetMyCharities.
Imports System.Windows.Forms


Partial Public Class FrmAddTemplateItem
    Inherits System.Windows.Forms.Form

    Private Enum SpecificsType
        NoneSpecified = 0
        ReloadedNotChecked = 1     'item has already been created but after user selects Specifics tab but before click Add will check again if item is pre-defined 
        Specified = 2
    End Enum

    Private Sub InitializeCharities()
        cboCharityPercentage.Items.Clear()
        ' Adds ten entries, 10 through 100 in steps of 10. Each pairs a label such as "30 %" with
        ' the number 30.
        For I As Integer = 10 To 100 Step 10
            Dim ti As New ComboListBox(CStr(I) & " %", I)
            cboCharityPercentage.Items.Add(ti)
        Next
        ' Index 0 always exists here because the loop always adds ten items, so the default is 10
        ' %.
        cboCharityPercentage.SelectedIndex = 0

        cboCharityName.Items.Clear()
        Dim charities As List(Of cCharities.ShortCharityType) = cCharities.GetMyCharities()
        For Each charity As cCharities.ShortCharityType In charities
            Dim ti As New ComboListBox(charity.CharityName, charity.CharityId)
            cboCharityName.Items.Add(ti)
        Next
        ' Setting SelectedIndex to 0 on an empty ComboBox throws ArgumentOutOfRangeException, so
        ' with no charities the name box is left with nothing selected.
        If charities.Count > 0 Then
            cboCharityName.SelectedIndex = 0
        End If
    End Sub

    Private Sub chkCharityDonate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCharityDonate.CheckedChanged
        ' Both dropdowns follow the checkbox, so a charity and a percentage can be picked only
        ' while donating is checked.
        cboCharityName.Enabled = chkCharityDonate.Checked
        cboCharityPercentage.Enabled = chkCharityDonate.Checked

    End Sub

    Private Sub FrmAddTemplateItem_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

    End Sub

End Class
