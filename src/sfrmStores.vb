' Runs a store form that switches between a browse mode, with Add New and Edit showing, and an
' edit mode, with Save and Cancel showing. Initialize sets up the embedded CtlStores1 control and
' enters browse mode. Outside code triggers it by setting the form's Text to "Initialize". Add New
' and Edit switch to edit mode, and Cancel returns to browse mode; Edit and Cancel also call Bind.
Option Explicit On

Imports DalriRa.cDatabase

Public Class sfrmStores


    Public Sub Initialize()

        CtlStores1.Initialize()

        HideSaveButtons(True)
        EnableInputs(False)

    End Sub

    Public Sub Bind()
   
    End Sub

    Private Sub cboLabelNames_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Bind()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

    
    End Sub

    ''' <summary>
    ''' True shows Add New and Edit and hides Save and Cancel, while False does the reverse, so only
    ''' one pair is ever visible.
    ''' </summary>
    Private Sub HideSaveButtons(ByVal state As Boolean)

        btnAddNew.Visible = state
        btnEdit.Visible = state

        btnSave.Visible = Not state
        btnCancel.Visible = Not state

    End Sub

    Private Sub EnableInputs(ByVal state As Boolean)

    End Sub

    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        HideSaveButtons(False)
        EnableInputs(True)
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        HideSaveButtons(False)
        EnableInputs(True)
        Bind()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        HideSaveButtons(True)
        EnableInputs(False)
        Bind()
    End Sub

    Private Sub sfrmStores_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged

        ' Clearing Text raises TextChanged again, but "" fails this test, so Initialize runs once
        ' for each trigger.
        If Me.Text = "Initialize" Then
            Call Initialize()
            Me.Text = ""
        End If

    End Sub

End Class
