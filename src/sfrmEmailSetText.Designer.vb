<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sfrmEmailSetText
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grpSetTextNames = New System.Windows.Forms.GroupBox()
        Me.cboSetText = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.grpEdit = New System.Windows.Forms.GroupBox()
        Me.btnAddNewCancel = New System.Windows.Forms.Button()
        Me.btnEditSave = New System.Windows.Forms.Button()
        Me.grpSetText = New System.Windows.Forms.GroupBox()
        Me.txtSetTextSubject = New System.Windows.Forms.TextBox()
        Me.cmnuSetText = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.rtbSetText = New System.Windows.Forms.RichTextBox()
        Me.grpAddNew = New System.Windows.Forms.GroupBox()
        Me.lblSetTextId = New System.Windows.Forms.Label()
        Me.txtSetTextName = New System.Windows.Forms.TextBox()
        Me.lblSetTextName = New System.Windows.Forms.Label()
        Me.grpSetTextNames.SuspendLayout()
        Me.grpEdit.SuspendLayout()
        Me.grpSetText.SuspendLayout()
        Me.grpAddNew.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpSetTextNames
        '
        Me.grpSetTextNames.Controls.Add(Me.cboSetText)
        Me.grpSetTextNames.Controls.Add(Me.Label7)
        Me.grpSetTextNames.Location = New System.Drawing.Point(5, 12)
        Me.grpSetTextNames.Name = "grpSetTextNames"
        Me.grpSetTextNames.Size = New System.Drawing.Size(387, 64)
        Me.grpSetTextNames.TabIndex = 1
        Me.grpSetTextNames.TabStop = False
        Me.grpSetTextNames.Text = "Set Text Current"
        '
        'cboSetText
        '
        Me.cboSetText.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSetText.FormattingEnabled = True
        Me.cboSetText.Location = New System.Drawing.Point(98, 24)
        Me.cboSetText.Name = "cboSetText"
        Me.cboSetText.Size = New System.Drawing.Size(272, 21)
        Me.cboSetText.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Set Text Names"
        '
        'grpEdit
        '
        Me.grpEdit.Controls.Add(Me.btnAddNewCancel)
        Me.grpEdit.Controls.Add(Me.btnEditSave)
        Me.grpEdit.Location = New System.Drawing.Point(273, 338)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(119, 81)
        Me.grpEdit.TabIndex = 22
        Me.grpEdit.TabStop = False
        Me.grpEdit.Text = "Edit"
        '
        'btnAddNewCancel
        '
        Me.btnAddNewCancel.Location = New System.Drawing.Point(20, 50)
        Me.btnAddNewCancel.Name = "btnAddNewCancel"
        Me.btnAddNewCancel.Size = New System.Drawing.Size(76, 25)
        Me.btnAddNewCancel.TabIndex = 1
        Me.btnAddNewCancel.Text = "Add New"
        Me.btnAddNewCancel.UseVisualStyleBackColor = True
        Me.btnAddNewCancel.Visible = False
        '
        'btnEditSave
        '
        Me.btnEditSave.Location = New System.Drawing.Point(20, 19)
        Me.btnEditSave.Name = "btnEditSave"
        Me.btnEditSave.Size = New System.Drawing.Size(76, 25)
        Me.btnEditSave.TabIndex = 0
        Me.btnEditSave.Text = "Edit"
        Me.btnEditSave.UseVisualStyleBackColor = True
        '
        'grpSetText
        '
        Me.grpSetText.Controls.Add(Me.txtSetTextSubject)
        Me.grpSetText.Controls.Add(Me.lblSubject)
        Me.grpSetText.Controls.Add(Me.rtbSetText)
        Me.grpSetText.Location = New System.Drawing.Point(5, 82)
        Me.grpSetText.Name = "grpSetText"
        Me.grpSetText.Size = New System.Drawing.Size(386, 250)
        Me.grpSetText.TabIndex = 23
        Me.grpSetText.TabStop = False
        Me.grpSetText.Text = "Set Text"
        '
        'txtSetTextSubject
        '
        Me.txtSetTextSubject.BackColor = System.Drawing.Color.White
        Me.txtSetTextSubject.ContextMenuStrip = Me.cmnuSetText
        Me.txtSetTextSubject.Location = New System.Drawing.Point(17, 33)
        Me.txtSetTextSubject.Name = "txtSetTextSubject"
        Me.txtSetTextSubject.ReadOnly = True
        Me.txtSetTextSubject.Size = New System.Drawing.Size(353, 20)
        Me.txtSetTextSubject.TabIndex = 2
        '
        'cmnuSetText
        '
        Me.cmnuSetText.Name = "cmnuSetText"
        Me.cmnuSetText.Size = New System.Drawing.Size(61, 4)
        '
        'lblSubject
        '
        Me.lblSubject.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSubject.Location = New System.Drawing.Point(3, 16)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(380, 13)
        Me.lblSubject.TabIndex = 1
        Me.lblSubject.Text = "Subject"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rtbSetText
        '
        Me.rtbSetText.BackColor = System.Drawing.Color.White
        Me.rtbSetText.ContextMenuStrip = Me.cmnuSetText
        Me.rtbSetText.Location = New System.Drawing.Point(17, 57)
        Me.rtbSetText.Name = "rtbSetText"
        Me.rtbSetText.ReadOnly = True
        Me.rtbSetText.Size = New System.Drawing.Size(353, 187)
        Me.rtbSetText.TabIndex = 0
        Me.rtbSetText.Text = ""
        '
        'grpAddNew
        '
        Me.grpAddNew.Controls.Add(Me.lblSetTextId)
        Me.grpAddNew.Controls.Add(Me.txtSetTextName)
        Me.grpAddNew.Controls.Add(Me.lblSetTextName)
        Me.grpAddNew.Location = New System.Drawing.Point(5, 338)
        Me.grpAddNew.Name = "grpAddNew"
        Me.grpAddNew.Size = New System.Drawing.Size(258, 80)
        Me.grpAddNew.TabIndex = 24
        Me.grpAddNew.TabStop = False
        Me.grpAddNew.Text = "Add New"
        '
        'lblSetTextId
        '
        Me.lblSetTextId.AutoSize = True
        Me.lblSetTextId.Location = New System.Drawing.Point(3, 43)
        Me.lblSetTextId.Name = "lblSetTextId"
        Me.lblSetTextId.Size = New System.Drawing.Size(13, 13)
        Me.lblSetTextId.TabIndex = 2
        Me.lblSetTextId.Text = "0"
        Me.lblSetTextId.Visible = False
        '
        'txtSetTextName
        '
        Me.txtSetTextName.Location = New System.Drawing.Point(17, 40)
        Me.txtSetTextName.Name = "txtSetTextName"
        Me.txtSetTextName.Size = New System.Drawing.Size(226, 20)
        Me.txtSetTextName.TabIndex = 1
        '
        'lblSetTextName
        '
        Me.lblSetTextName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSetTextName.Location = New System.Drawing.Point(3, 16)
        Me.lblSetTextName.Name = "lblSetTextName"
        Me.lblSetTextName.Size = New System.Drawing.Size(252, 13)
        Me.lblSetTextName.TabIndex = 0
        Me.lblSetTextName.Text = "Set Text Name"
        Me.lblSetTextName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'sfrmEmailSetText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(404, 431)
        Me.Controls.Add(Me.grpAddNew)
        Me.Controls.Add(Me.grpSetText)
        Me.Controls.Add(Me.grpEdit)
        Me.Controls.Add(Me.grpSetTextNames)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "sfrmEmailSetText"
        Me.Text = "sfrmUserDetails"
        Me.grpSetTextNames.ResumeLayout(False)
        Me.grpSetTextNames.PerformLayout()
        Me.grpEdit.ResumeLayout(False)
        Me.grpSetText.ResumeLayout(False)
        Me.grpSetText.PerformLayout()
        Me.grpAddNew.ResumeLayout(False)
        Me.grpAddNew.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpSetTextNames As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents grpEdit As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddNewCancel As System.Windows.Forms.Button
    Friend WithEvents btnEditSave As System.Windows.Forms.Button
    Friend WithEvents grpSetText As System.Windows.Forms.GroupBox
    Friend WithEvents cboSetText As System.Windows.Forms.ComboBox
    Friend WithEvents rtbSetText As System.Windows.Forms.RichTextBox
    Friend WithEvents grpAddNew As System.Windows.Forms.GroupBox
    Friend WithEvents txtSetTextName As System.Windows.Forms.TextBox
    Friend WithEvents lblSetTextName As System.Windows.Forms.Label
    Friend WithEvents lblSetTextId As System.Windows.Forms.Label
    Friend WithEvents cmnuSetText As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents txtSetTextSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblSubject As System.Windows.Forms.Label
End Class
