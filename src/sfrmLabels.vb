''' <summary>
''' A form for browsing and editing label layouts. Initialize fills the name list from
''' cLabels.GetLabelsList and starts in read-only browse mode. Choosing a name runs Bind, which
''' loads that label's settings into the inputs through cLabels.ReadLabelInfo. Add New and Edit
''' switch to edit mode; Save writes the inputs through cLabels.WriteLabelInfo under the combo's
''' text, and Save and Cancel return to browse mode. Setting the form's Text to "Initialize"
''' triggers Initialize.
''' </summary>
Public Class sfrmLabels

    Private Sub sfrmLabels_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        tlp1.Dock = DockStyle.Fill
    End Sub

    Public Sub Initialize()
        Dim lstLabels As New Collection

        lstLabels = cLabels.GetLabelsList

        cboLabelNames.Items.Clear()

        For Each d As String In lstLabels
            cboLabelNames.Items.Add(d)
        Next

        ' This is the default paper size when no labels exist; otherwise selecting the first name
        ' below fires Bind, which sets paper size from the stored label.
        cboPaperSize.SelectedIndex = 0

        ' Setting index 0 on an empty combo would throw, so selection only happens when there are
        ' names.
        If lstLabels.Count > 0 Then
            cboLabelNames.SelectedIndex = 0
        End If

        HideSaveButtons(True)
        EnableInputs(False)

    End Sub

    Public Sub Bind()
        Dim sLabelname As String

        sLabelname = cboLabelNames.Text

        Dim l As New cLabels

        ' With no name, nothing is read and the inputs keep whatever they held.
        If sLabelname = "" Then
            Exit Sub
        End If

        l.ReadLabelInfo(sLabelname)

        chkPrintDetails.Checked = l.p_printdetails
        txtLabelHeight.Text = l.p_labelheight
        txtLabelWidth.Text = l.p_labelwidth
        txtLabelXGap.Text = l.p_labelxgap
        txtLabelYGap.Text = l.p_labelygap
        txtMarginLeft.Text = l.p_leftmargin
        txtLabelsPerPage.Text = l.p_numlabels
        txtLabelsX.Text = l.p_numlabelsx
        txtLabelsY.Text = l.p_numlabelsy
        txtMarginTop.Text = l.p_topmargin
        ' FindStringExact returns -1 for a size not in the list, which clears the selection.
        cboPaperSize.SelectedIndex = cboPaperSize.FindStringExact(l.p_pagesize)
    End Sub

    Private Sub cboLabelNames_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLabelNames.SelectedIndexChanged
        Bind()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim l As New cLabels

        l.p_labelname = cboLabelNames.Text
        l.p_printdetails = chkPrintDetails.Checked
        l.p_labelheight = txtLabelHeight.Text
        l.p_labelwidth = txtLabelWidth.Text
        l.p_labelxgap = txtLabelXGap.Text
        l.p_labelygap = txtLabelYGap.Text
        l.p_leftmargin = txtMarginLeft.Text
        l.p_numlabels = txtLabelsPerPage.Text
        l.p_numlabelsx = txtLabelsX.Text
        l.p_numlabelsy = txtLabelsY.Text
        l.p_topmargin = txtMarginTop.Text
        l.p_pagesize = cboPaperSize.Text

        Dim sName As String = cboLabelNames.Text
        l.WriteLabelInfo(sName)
        ' Saving under an existing name overwrites it without adding a duplicate entry.
        If Not cboLabelNames.Items.Contains(sName) Then
            cboLabelNames.Items.Add(sName)
        End If
        HideSaveButtons(True)
        EnableInputs(False)
        cboLabelNames.DropDownStyle = ComboBoxStyle.DropDownList
        ' This runs after the switch back to DropDownList so the saved name is selected from the
        ' items; an index change here fires Bind.
        cboLabelNames.SelectedItem = sName
    End Sub

    ''' <summary>
    ''' True means browse mode, False means edit mode; the two button pairs are never visible
    ''' together.
    ''' </summary>
    Private Sub HideSaveButtons(ByVal state As Boolean)
        btnAddNew.Visible = state
        btnEdit.Visible = state
        btnSave.Visible = Not state
        btnCancel.Visible = Not state
    End Sub

    Private Sub EnableInputs(ByVal state As Boolean)
        chkPrintDetails.Enabled = state
        txtLabelHeight.Enabled = state
        txtLabelWidth.Enabled = state
        txtLabelXGap.Enabled = state
        txtLabelYGap.Enabled = state
        txtMarginLeft.Enabled = state
        txtLabelsPerPage.Enabled = state
        txtLabelsX.Enabled = state
        txtLabelsY.Enabled = state
        txtMarginTop.Enabled = state
        cboPaperSize.Enabled = state
    End Sub

    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        HideSaveButtons(False)
        EnableInputs(True)
        ' DropDown lets the user type a new name, which Save uses as the label name.
        cboLabelNames.DropDownStyle = ComboBoxStyle.DropDown
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        HideSaveButtons(False)
        EnableInputs(True)
        'Bind the form data
        Bind()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        HideSaveButtons(True)
        EnableInputs(False)
        cboLabelNames.DropDownStyle = ComboBoxStyle.DropDownList

        ' Reloading stored values discards any unsaved edits.
        Bind()
    End Sub

    Private Sub sfrmLabels_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        ' frmAdminControl sets Text to "Initialize" once the page is shown, as for sfrmStores.
        If Me.Text = "Initialize" Then
            Call Initialize()
            ' Clearing Text refires this handler, but the check fails, so Initialize runs once per
            ' request.
            Me.Text = ""
        End If
    End Sub
End Class
