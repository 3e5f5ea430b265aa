' Loads the winning-bid combo with the set texts whose AccountId is 0, read through a static ADODB
' recordset on the shared connection cnn. If there are none, it shows a placeholder and disables
' the controls.
Imports ADODB

Public Class sfrmAutomatedEmails

    Private Sub sfrmAutomatedEmails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSetTexts()
    End Sub

#Region " Set Texts "

    Private Sub LoadSetTexts()

        Dim idx As Integer
        Dim rstSetTexts As New ADODB.Recordset
        Dim strSql As String

        'save current selection if going back into this form
        idx = cboWinningBid.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected, so it falls back to the first entry.
        If idx = -1 Then
            idx = 0
        End If
        cboWinningBid.Items.Clear()

        rstSetTexts.ActiveConnection = cnn
        rstSetTexts.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        strSql = "Select * from SetText where AccountId = 0"
        rstSetTexts.Open(strSql)

        If rstSetTexts.EOF Then
            ' The placeholder carries -1 where a SetTextId would be.
            cboWinningBid.Items.Add(New ComboListBox("No Set Text", -1))
            cboWinningBid.SelectedIndex = 0
            cboWinningBid.Enabled = False
            btnCancel.Enabled = False
            btnSave.Enabled = False
        Else
            Do Until rstSetTexts.EOF
                cboWinningBid.Items.Add(New ComboListBox(rstSetTexts.Fields("SetTextName").Value, rstSetTexts.Fields("SetTextId").Value))
                rstSetTexts.MoveNext()
            Loop

            ' Reapplies the index read before Clear, so 2 reselects the third reloaded entry.
            cboWinningBid.SelectedIndex = idx
            btnCancel.Visible = True
        End If

        rstSetTexts.Close()
    End Sub

#End Region

End Class
