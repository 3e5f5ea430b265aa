' Switches the automation form between browsing and new-entry mode, and passes the selected tab's
' Tag to SetEntity whenever the tab selection changes. Both mode changes reload the form through
' LoadAll.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Util
Imports System.Data.OleDb
Partial Public Class frmProAutomation
    Inherits System.Windows.Forms.Form

    Private Sub btnAddNewCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewCancel.Click
        ' The button caption doubles as the mode flag: "Add New" means browsing, so a click enters
        ' entry mode, and any other caption is treated as Cancel.
        If btnAddNewCancel.Text = "Add New" Then
            btnAddNewCancel.Text = "Cancel"
            btnEditSave.Text = "Save"
            btnEditSave.Enabled = True
            c_FF.EnableInput(True)
            ' The id is reset to 0 before LoadAll runs, so the reload sees a new-record id.
            txtAutomationId.Text = "0"
            LoadAll()
        Else
            btnAddNewCancel.Text = "Add New"
            btnEditSave.Text = "Edit"
            c_FF.EnableInput(False)
            LoadAll()
            btnEditSave.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to SelectedIndexChanged, not TabIndexChanged.
    ''' </summary>
    Private Sub TabControl1_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        SetEntity(TabControl1.SelectedTab.Tag)
    End Sub


    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles td4decBINPrice.TextChanged

    End Sub

    Private Sub grpRLSTShop_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpRLSTShop.Enter

    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb4intRelistNumDays.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Members take values in declaration order, so cSelect is 0 and cDelete is 6.
    ''' </summary>
    Private Enum ColDefs
        cSelect
        cImg
        cAutomationId
        cRuleName
        cAutomationType
        cAutomationTypeId
        cDelete
    End Enum
End Class
