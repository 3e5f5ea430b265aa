' Runs a form for browsing, editing and adding the stored set texts (name, subject and body) for
' account 0. LoadSetTexts fills the combo box from the SetText table, and selecting an entry
' copies its fields into the editors and its id into lblSetTextId. The button captions hold the
' form's mode: "Edit"/"Save" and "Add New"/"Cancel" decide what each click does. SaveSetTexts
' writes the editors back under the id in lblSetTextId, and a context menu built from the cSetText
' array inserts a placeholder at the caret.
Imports ADODB
Public Class sfrmEmailSetText

    Private Sub btnEditSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditSave.Click

        ' The caption is the only record of the mode, so clicking "Edit" unlocks the editors,
        ' while clicking "Save" writes and then locks them again.
        If btnEditSave.Text = "Edit" Then
            btnEditSave.Text = "Save"
            btnAddNewCancel.Visible = True
            rtbSetText.ReadOnly = False
            txtSetTextSubject.ReadOnly = False
            btnAddNewCancel.Text = "Cancel"
        Else
            ' A blank name stops the save and keeps the form in its editing state.
            If txtSetTextName.Text <> "" Then
                btnEditSave.Text = "Edit"
                SaveSetTexts()
                btnAddNewCancel.Visible = True
                btnAddNewCancel.Text = "Add New"
                rtbSetText.ReadOnly = True
                txtSetTextSubject.ReadOnly = True
                ' Reloading refreshes the list, so a newly added or renamed entry shows up.
                LoadSetTexts()
            Else
                MsgBox("Please Enter a Set Text Name")
                txtSetTextName.Focus()
            End If

        End If

    End Sub

    Private Sub SaveSetTexts()
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("SetText", rtbSetText.Text)
        ' AccountId 0 matches the filter in LoadSetTexts, so saved rows appear in the list.
        db.UpdateAdd("AccountId", 0)
        db.UpdateAdd("SetTextName", txtSetTextName.Text)
        db.UpdateAdd("SetTextSubject", txtSetTextSubject.Text)
        ' After "Add New" the label holds "0", so the criterion reads SetTextId=0; otherwise it
        ' carries the selected entry's id.
        Dim iRecordsAffected As Integer = db.UpdateOrCreateWrite("SetText", "SetTextId=" & lblSetTextId.Text.ToString).RecordsAffected
    End Sub

    Private Sub sfrmEmailSetText_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeContextMenu()
        LoadSetTexts()
        btnAddNewCancel.Visible = True
    End Sub

    Private Sub LoadSetTexts()
        ' The old index is kept because Clear resets the selection; -1 (nothing selected) falls
        ' back to the first entry.
        Dim iSelectedIndex = cboSetText.SelectedIndex
        If iSelectedIndex = -1 Then
            iSelectedIndex = 0
        End If
        cboSetText.Items.Clear()
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim strSql As String = "Select * from SetText where AccountId = 0"
        rs.Open(strSql)
        If rs.EOF = True Then
            ' The placeholder's id of -1 makes the selection handler skip it.
            cboSetText.Items.Add(New ComboListBox("No Set Text", -1))
            cboSetText.SelectedIndex = 0
            cboSetText.Enabled = False
            btnEditSave.Visible = False
            btnAddNewCancel.Visible = True
            txtSetTextName.Enabled = False
            ' Jumps past the code that enables the list for real entries.
            GoTo lbl_CloseRs
        End If
        Do While rs.EOF = False
            cboSetText.Items.Add(New ComboListBox(rs.Fields("SetTextName").Value, rs.Fields("SetTextId").Value))
            rs.MoveNext()
        Loop

        cboSetText.Enabled = True
        ' Changing the index raises SelectedIndexChanged, which reloads the editors and
        ' lblSetTextId and discards any unsaved edits.
        cboSetText.SelectedIndex = iSelectedIndex
        btnEditSave.Visible = True

        txtSetTextName.Enabled = False

lbl_CloseRs:
        rs.Close()
    End Sub

    Private Sub cboSetText_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSetText.SelectedIndexChanged
        If cboSetText.SelectedItem.itemdata > -1 Then
            rtbSetText.Text = cSetText.GetSetTextForId(CLng(cboSetText.SelectedItem.itemdata))
            txtSetTextName.Text = cSetText.GetSetTextNameForId(CLng(cboSetText.SelectedItem.itemdata))
            txtSetTextSubject.Text = cSetText.GetSetTextSubjectForId(CLng(cboSetText.SelectedItem.itemdata))


            lblSetTextId.Text = cboSetText.SelectedItem.itemdata.ToString
            btnAddNewCancel.Text = "Add New"
            btnEditSave.Text = "Edit"
            txtSetTextSubject.ReadOnly = True
            rtbSetText.ReadOnly = True
        End If
    End Sub

    Private Sub btnAddNewCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewCancel.Click
        If btnAddNewCancel.Text = "Add New" Then
            btnAddNewCancel.Text = "Cancel"
            btnEditSave.Text = "Save"
            btnEditSave.Visible = True
            ' "0" marks the record as new for the SetTextId criterion used by SaveSetTexts.
            lblSetTextId.Text = "0"
            txtSetTextName.Enabled = True
            rtbSetText.ReadOnly = False
            txtSetTextSubject.ReadOnly = False

        Else
            ' Cancel reloads from the table, so the editors return to the stored values.
            LoadSetTexts()
            btnAddNewCancel.Text = "Add New"
            rtbSetText.ReadOnly = True
            txtSetTextSubject.ReadOnly = True
            btnEditSave.Text = "Edit"

        End If
    End Sub

    Private Sub cmnuSetText_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmnuSetText.ItemClicked
        Dim sItemText = e.ClickedItem.Text
        Dim st As New cSetText
        sItemText = "s_" & sItemText
        ' A menu entry "X" is parsed as enum member s_X, so each array element with its braces
        ' removed must name a member, or Enum.Parse throws.
        Dim s As cSetText.SetTextType = CInt([Enum].Parse(GetType(cSetText.SetTextType), sItemText))


        ' Only the focused editor receives the text; if neither has focus, nothing is inserted.
        If rtbSetText.Focused Then
            Dim Pos = rtbSetText.SelectionStart

            rtbSetText.Text = rtbSetText.Text.Insert(Pos, st.SetTextArray(s))
            ' Assigning Text resets the caret, so it is put back just after the inserted text.
            rtbSetText.SelectionStart = Pos + st.SetTextArray(s).Length
        ElseIf txtSetTextSubject.Focused Then
            Dim Pos = txtSetTextSubject.SelectionStart


            txtSetTextSubject.Text = txtSetTextSubject.Text.Insert(Pos, st.SetTextArray(s))
            txtSetTextSubject.SelectionStart = Pos + st.SetTextArray(s).Length

        End If
        cmnuSetText.Close()

    End Sub

    Private Sub InitializeContextMenu()
        Dim st As New cSetText
        ' Runs to UBound, so every element of the array gets a menu entry.
        For i As Integer = 0 To UBound(st.SetTextArray)

            Dim s As String = ""
            ' The menu shows each element without braces, while the click handler inserts the full
            ' element with braces.
            s = Replace(st.SetTextArray(i), "{", "")
            s = Replace(s, "}", "")
            cmnuSetText.Items.Add(s)
        Next
    End Sub
End Class
