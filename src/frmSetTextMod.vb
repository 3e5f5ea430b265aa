''' <summary>
''' Dialog that creates or renames a set text name for an account. m_SetTextId keeps its default of
''' -1 when creating, and a caller sets it to an existing id when renaming. The dialog closes with
''' OK only when the write touches exactly one record, which callers use to reload their list and
''' select the saved name.
''' </summary>
Public Class frmSetTextMod
    Public m_AccountId As Integer
    Public m_SetTextId As Integer = -1

    Private Sub frmSetTextMod_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtSetTextName.Text = "" Then
            Exit Sub
        End If

        Dim mDa As New cDatabase
        Dim mTaff As cDatabase.ResultType

        If m_SetTextId < 0 Then
            ' Duplicate names are checked only when creating; single quotes are doubled inside the
            ' SQL literal, so Bob's becomes 'Bob''s'. A result above zero is an existing id for
            ' this account.
            Dim ndup As Integer = CInt(mDa.GetDBValue("SetText", "SetTextId", "SetTextName='" & Replace(txtSetTextName.Text, "'", "''") & "' AND AccountId=" & m_AccountId.ToString))
            If ndup > 0 Then
                'New saved text, duplicate text name
                MsgBox("Set Text Name Already Exists")
                Exit Sub
            End If
        End If

        mDa.UpdateInit()
        mDa.UpdateAdd("SetTextName", txtSetTextName.Text)
        mDa.UpdateAdd("AccountId", m_AccountId)
        ' A positive id updates that row; otherwise a new row is inserted.
        If m_SetTextId > 0 Then
            mTaff = mDa.UpdateWrite("SetText", "SetTextId=" & m_SetTextId.ToString)
        Else
            mTaff = mDa.CreateWrite("SetText", "")
        End If

        ' Any other count keeps the dialog open so the user can retry or cancel.
        If mTaff.RecordsAffected = 1 Then
            MsgBox("Set Text Updated")
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("Error Creating New Set Text")
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
