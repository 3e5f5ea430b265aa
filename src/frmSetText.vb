''' <summary>
''' Lets a user pick an active account, choose one of its named set texts, edit that text and save
''' it back to the SetText table. Loading fills a context menu of insertable tokens and the account
''' list. Selecting an account reloads its set text names, and selecting a name loads its text into
''' the editor, so each selection cascades into the next. Adding and renaming go through the
''' frmSetTextMod dialog, after which the name list is rebuilt and the affected entry is reselected.
''' </summary>
Public Class frmSetText

    ''' <summary>
    ''' Id of the account chosen in cboAccount; InitializeSetTextCombo filters on it, so it must be
    ''' set before that call.
    ''' </summary>
    Dim CurrentAccountId As Integer = 0

    Private Sub InitializeAccountsCombo()
        cboAccount.Items.Clear()
        Dim myRs As New ADODB.Recordset
        Dim mySQL As String
        myRs.ActiveConnection = cnn
        myRs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        mySQL = "Select * from Accounts where inactive='false'"
        myRs.Open(mySQL)
        While myRs.EOF = False
            ' Each item carries the display name and the account id, which the handlers later read
            ' back through itemdata.
            cboAccount.Items.Add(New ComboListBox(myRs.Fields("UserName").Value, myRs.Fields("UserId").Value))
            myRs.MoveNext()
        End While
        myRs.Close()

        If cboAccount.Items.Count > 0 Then
            ' Choosing the first account fires cboAccount_SelectedIndexChanged, which loads that
            ' account's set texts; with no active accounts nothing further loads.
            cboAccount.SelectedIndex = 0
        End If

    End Sub

    Private Sub InitializeSetTextCombo()
        cboSetTextName.Items.Clear()
        Dim myRs As New ADODB.Recordset
        Dim mySQL As String
        myRs.ActiveConnection = cnn
        myRs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        mySQL = "Select * from SetText where AccountId=" & CurrentAccountId
        myRs.Open(mySQL)
        While myRs.EOF = False
            cboSetTextName.Items.Add(New ComboListBox(myRs.Fields("SetTextName").Value, myRs.Fields("SetTextId").Value))
            myRs.MoveNext()
        End While
        myRs.Close()

        If cboSetTextName.Items.Count > 0 Then
            ' Selecting the first name fires cboSetTextName_SelectedIndexChanged and loads its
            ' text; an account with no set texts leaves the name list empty and the editor blank.
            cboSetTextName.SelectedIndex = 0
        End If



    End Sub
    Private Sub InitializeContextMenu()
        Dim cst As New cSetText
        Dim ctr As Integer
        Dim sText As String
        For ctr = 0 To UBound(cst.SetTextArray)
            sText = ""
            ' Braces are stripped for the menu label only; cmnuSetText_ItemClicked inserts the
            ' full array entry, braces included.
            sText = Replace(cst.SetTextArray(ctr), "{", "")
            sText = Replace(sText, "}", "")
            cmnuSetText.Items.Add(sText)
        Next

    End Sub
    Private Sub frmSetText_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call InitializeContextMenu()
        Call InitializeAccountsCombo()
    End Sub

    Private Sub cmnuSetText_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmnuSetText.ItemClicked
        Dim stext As String
        stext = e.ClickedItem.Text
        Dim cst As New cSetText
        stext = "s_" & stext
        Dim st As cSetText.SetTextType
        ' The label is turned back into an enum member by prefixing s_, and that member's value
        ' indexes SetTextArray; for an entry {Name} the label Name becomes s_Name, and the text
        ' inserted is {Name}.
        st = [Enum].Parse(GetType(cSetText.SetTextType), stext)
        Dim selStart As Integer
        selStart = rtbSetText.SelectionStart
        ' Assigning Text moves the caret, so the next line places it just after the inserted
        ' token.
        rtbSetText.Text = rtbSetText.Text.Insert(selStart, cst.SetTextArray(st))
        rtbSetText.SelectionStart = selStart + cst.SetTextArray(st).Length
        cmnuSetText.Close()

    End Sub

    Private Sub cboAccount_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccount.SelectedIndexChanged
        CurrentAccountId = cboAccount.SelectedItem.itemdata
        ' Cleared first because the new account may have no set texts to replace the previous
        ' one's text.
        rtbSetText.Text = ""
        Call InitializeSetTextCombo()

    End Sub

    Private Sub cboSetTextName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSetTextName.SelectedIndexChanged
        Dim cSetTextId As Integer
        cSetTextId = cboSetTextName.SelectedItem.itemdata
        rtbSetText.Text = cDatabase.GetScalar("Select SetText from SetText where SetTextId=" & cSetTextId).ToString
    End Sub


    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        ' The list holds only the current account's names, so five already present blocks a sixth.
        If cboSetTextName.Items.Count > 4 Then
            MsgBox("Only 5 set text items allowed")
            Exit Sub
        End If

        Dim frm As New frmSetTextMod
        frm.m_AccountId = cboAccount.SelectedItem.itemdata
        Dim resp As DialogResult

        resp = frm.ShowDialog
        If resp = DialogResult.OK Then
            'A new set text was added, update combo and make the new text the selected item
            Call InitializeSetTextCombo()


            Dim mName As String = ""
            mName = frm.txtSetTextName.Text
            Try
                ' A name that is not found gives -1, which leaves no entry selected.
                cboSetTextName.SelectedIndex = cboSetTextName.FindStringExact(mName)
            Catch ex As Exception

            End Try


        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim mDb As New cDatabase
        Dim rTaff As cDatabase.ResultType
        Dim nok As Integer

        ' There is nothing to update when the account has no set texts or none is chosen.
        If cboSetTextName.SelectedItem Is Nothing Then
            Exit Sub
        End If

        mDb.UpdateInit()
        mDb.UpdateAdd("SetText", rtbSetText.Text)
        rTaff = mDb.UpdateWrite("SetText", "SetTextId=" & cboSetTextName.SelectedItem.itemdata.ToString)
        nok = rTaff.RecordsAffected
        ' Only exactly one updated row counts as saved.
        If nok = 1 Then
            MsgBox("Set Text Saved")
        Else
            MsgBox("Set Text NOT Saved")
        End If

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If cboSetTextName.SelectedItem Is Nothing Then
            Exit Sub
        End If

        Dim frm As New frmSetTextMod
        frm.m_AccountId = cboAccount.SelectedItem.itemdata
        ' Passing the id makes the dialog update that row instead of creating a new one.
        frm.m_SetTextId = cboSetTextName.SelectedItem.itemdata
        Dim resp As DialogResult

        resp = frm.ShowDialog
        If resp = DialogResult.OK Then
            'The set text was renamed, update combo and make it the selected item
            Call InitializeSetTextCombo()


            Dim mName As String = ""
            mName = frm.txtSetTextName.Text
            Try
                cboSetTextName.SelectedIndex = cboSetTextName.FindStringExact(mName)
            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub rtbSetText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbSetText.TextChanged

    End Sub
End Class
