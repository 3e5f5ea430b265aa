''' <summary>
''' Gives saved listings that have no item condition yet (such as those converted from older
''' listings) one of the conditions eBay offers for their category, from tblItemCondition.
''' </summary>
Public Class frmUpdateSavedListings

    ''' <summary>
    ''' The list is filled from getItemsWithNoConditionSet, and each entry keeps its whole record as
    ''' ItemData, so the other handlers read the listing's id and its offered conditions from the
    ''' selection itself.
    ''' </summary>
    Private Sub frmUpdateSavedListings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oFeatures As New cGetCategoryFeatures
        lstListings.Items.Clear()
        For Each itm As cGetCategoryFeatures.itemConditionUpdateType In oFeatures.getItemsWithNoConditionSet()
            ' Each entry shows title, SKU and start price to two decimals, so a price of 12.5
            ' reads 12.50.
            lstListings.Items.Add(New ComboListBox(itm.itemTitle & "  " & itm.sku & "  " & FormatNumber(itm.itemStartPrice, 2), itm))
        Next
        ' Selecting the first listing raises lstListings_SelectedIndexChanged, which fills the
        ' condition box for it.
        If lstListings.Items.Count > 0 Then
            lstListings.SelectedIndex = 0
        Else
            lblInfo.Text = "Every saved listing has an item condition."
        End If
    End Sub

    Private Sub lstListings_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstListings.SelectedIndexChanged
        ' Clearing first keeps one listing's conditions from mixing with the previous one's, and
        ' leaves the box empty when nothing is selected.
        cboCondition.Items.Clear()
        If lstListings.SelectedItem Is Nothing Then Exit Sub
        Dim itm As cGetCategoryFeatures.itemConditionUpdateType = lstListings.SelectedItem.ItemData
        For Each cndn As ComboListBox In itm.conditions
            cboCondition.Items.Add(cndn)
        Next
        ' This needs at least one condition in itm.conditions, since SelectedIndex 0 on an empty
        ' combo box throws.
        cboCondition.SelectedIndex = 0
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Nothing is written unless both a listing and a condition are chosen.
        If lstListings.SelectedItem Is Nothing Or cboCondition.SelectedItem Is Nothing Then Exit Sub
        Dim itm As cGetCategoryFeatures.itemConditionUpdateType = lstListings.SelectedItem.ItemData

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "Update tblSavedListings set [intItemConditionId]=? where [intSavedListingId]=?"
        ' The parameters fill the two ? marks in order of Append: the condition id from the chosen
        ' entry's ItemData first, then the saved listing's id.
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, CInt(cboCondition.SelectedItem.ItemData)))
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, itm.savedListingId))
        cmd.Execute()

        ' The listing has its condition now, so it leaves the list.
        lstListings.Items.Remove(lstListings.SelectedItem)
        ' Selecting the next listing refreshes the condition box for that listing.
        If lstListings.Items.Count > 0 Then
            lstListings.SelectedIndex = 0
        Else
            lblInfo.Text = "Every saved listing has an item condition."
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
