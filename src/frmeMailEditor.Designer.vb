<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmeMailEditor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmeMailEditor))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radHTML = New System.Windows.Forms.RadioButton()
        Me.radPlainText = New System.Windows.Forms.RadioButton()
        Me.cboEmailType = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtEditor = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.HtmlEditor = New Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnInsertText = New System.Windows.Forms.Button()
        Me.cboPresetText = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancelMods = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.chkUseTemplate = New System.Windows.Forms.CheckBox()
        Me.cboDelay = New System.Windows.Forms.ComboBox()
        Me.lblDelay = New System.Windows.Forms.Label()
        Me.chkeMailOnFailure = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkeMailOnFailure)
        Me.GroupBox1.Controls.Add(Me.lblDelay)
        Me.GroupBox1.Controls.Add(Me.cboDelay)
        Me.GroupBox1.Controls.Add(Me.chkUseTemplate)
        Me.GroupBox1.Controls.Add(Me.radHTML)
        Me.GroupBox1.Controls.Add(Me.radPlainText)
        Me.GroupBox1.Controls.Add(Me.cboEmailType)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(506, 78)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "1111"
        Me.GroupBox1.Text = "eMail Type"
        '
        'radHTML
        '
        Me.radHTML.AutoSize = True
        Me.radHTML.Enabled = False
        Me.radHTML.Location = New System.Drawing.Point(418, 23)
        Me.radHTML.Name = "radHTML"
        Me.radHTML.Size = New System.Drawing.Size(55, 17)
        Me.radHTML.TabIndex = 2
        Me.radHTML.Tag = "1111"
        Me.radHTML.Text = "HTML"
        Me.radHTML.UseVisualStyleBackColor = True
        '
        'radPlainText
        '
        Me.radPlainText.AutoSize = True
        Me.radPlainText.Checked = True
        Me.radPlainText.Location = New System.Drawing.Point(418, 7)
        Me.radPlainText.Name = "radPlainText"
        Me.radPlainText.Size = New System.Drawing.Size(72, 17)
        Me.radPlainText.TabIndex = 1
        Me.radPlainText.TabStop = True
        Me.radPlainText.Tag = "1111"
        Me.radPlainText.Text = "Plain Text"
        Me.radPlainText.UseVisualStyleBackColor = True
        '
        'cboEmailType
        '
        Me.cboEmailType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmailType.FormattingEnabled = True
        Me.cboEmailType.Location = New System.Drawing.Point(6, 19)
        Me.cboEmailType.Name = "cboEmailType"
        Me.cboEmailType.Size = New System.Drawing.Size(391, 21)
        Me.cboEmailType.TabIndex = 0
        Me.cboEmailType.Tag = "1111"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtEditor)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtSubject)
        Me.GroupBox2.Controls.Add(Me.HtmlEditor)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 84)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(782, 390)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "1111"
        Me.GroupBox2.Text = "Editor"
        '
        'txtEditor
        '
        Me.txtEditor.Location = New System.Drawing.Point(9, 61)
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.Size = New System.Drawing.Size(765, 323)
        Me.txtEditor.TabIndex = 4
        Me.txtEditor.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Subject"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(9, 33)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(766, 20)
        Me.txtSubject.TabIndex = 2
        '
        'HtmlEditor
        '
        Me.HtmlEditor.InnerText = Nothing
        Me.HtmlEditor.Location = New System.Drawing.Point(9, 59)
        Me.HtmlEditor.Name = "HtmlEditor"
        Me.HtmlEditor.Size = New System.Drawing.Size(766, 325)
        Me.HtmlEditor.TabIndex = 0
        Me.HtmlEditor.Tag = "1111"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnInsertText)
        Me.GroupBox3.Controls.Add(Me.cboPresetText)
        Me.GroupBox3.Location = New System.Drawing.Point(517, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(270, 78)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "1111"
        Me.GroupBox3.Text = "Preset Text"
        '
        'btnInsertText
        '
        Me.btnInsertText.Location = New System.Drawing.Point(80, 46)
        Me.btnInsertText.Name = "btnInsertText"
        Me.btnInsertText.Size = New System.Drawing.Size(113, 24)
        Me.btnInsertText.TabIndex = 1
        Me.btnInsertText.Tag = "1111"
        Me.btnInsertText.Text = "Insert Text"
        Me.btnInsertText.UseVisualStyleBackColor = True
        '
        'cboPresetText
        '
        Me.cboPresetText.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPresetText.FormattingEnabled = True
        Me.cboPresetText.Location = New System.Drawing.Point(6, 19)
        Me.cboPresetText.Name = "cboPresetText"
        Me.cboPresetText.Size = New System.Drawing.Size(257, 21)
        Me.cboPresetText.TabIndex = 0
        Me.cboPresetText.Tag = "1111"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnSave)
        Me.GroupBox4.Controls.Add(Me.btnCancelMods)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 480)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(635, 76)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = "1111"
        Me.GroupBox4.Text = "Save Options"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(512, 31)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(106, 27)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save Modifications"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancelMods
        '
        Me.btnCancelMods.Location = New System.Drawing.Point(12, 31)
        Me.btnCancelMods.Name = "btnCancelMods"
        Me.btnCancelMods.Size = New System.Drawing.Size(86, 27)
        Me.btnCancelMods.TabIndex = 0
        Me.btnCancelMods.Text = "Cancel Mods"
        Me.btnCancelMods.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(696, 509)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(83, 45)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'chkUseTemplate
        '
        Me.chkUseTemplate.AutoSize = True
        Me.chkUseTemplate.Location = New System.Drawing.Point(11, 49)
        Me.chkUseTemplate.Name = "chkUseTemplate"
        Me.chkUseTemplate.Size = New System.Drawing.Size(92, 17)
        Me.chkUseTemplate.TabIndex = 3
        Me.chkUseTemplate.Text = "Use Template"
        Me.chkUseTemplate.UseVisualStyleBackColor = True
        '
        'cboDelay
        '
        Me.cboDelay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDelay.FormattingEnabled = True
        Me.cboDelay.Location = New System.Drawing.Point(268, 47)
        Me.cboDelay.Name = "cboDelay"
        Me.cboDelay.Size = New System.Drawing.Size(68, 21)
        Me.cboDelay.TabIndex = 4
        '
        'lblDelay
        '
        Me.lblDelay.AutoSize = True
        Me.lblDelay.Location = New System.Drawing.Point(122, 50)
        Me.lblDelay.Name = "lblDelay"
        Me.lblDelay.Size = New System.Drawing.Size(140, 13)
        Me.lblDelay.TabIndex = 5
        Me.lblDelay.Text = "Delay before Sending (days)"
        '
        'chkeMailOnFailure
        '
        Me.chkeMailOnFailure.AutoSize = True
        Me.chkeMailOnFailure.Location = New System.Drawing.Point(401, 49)
        Me.chkeMailOnFailure.Name = "chkeMailOnFailure"
        Me.chkeMailOnFailure.Size = New System.Drawing.Size(99, 17)
        Me.chkeMailOnFailure.TabIndex = 6
        Me.chkeMailOnFailure.Text = "email on Failure"
        Me.chkeMailOnFailure.UseVisualStyleBackColor = True
        '
        'frmeMailEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmeMailEditor"
        Me.Tag = ""
        Me.Text = "eMail Editor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboEmailType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents HtmlEditor As Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cboPresetText As System.Windows.Forms.ComboBox
    Friend WithEvents radHTML As System.Windows.Forms.RadioButton
    Friend WithEvents radPlainText As System.Windows.Forms.RadioButton
    Friend WithEvents btnInsertText As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtEditor As System.Windows.Forms.RichTextBox
    Friend WithEvents btnCancelMods As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkUseTemplate As System.Windows.Forms.CheckBox
    Friend WithEvents lblDelay As System.Windows.Forms.Label
    Friend WithEvents cboDelay As System.Windows.Forms.ComboBox
    Friend WithEvents chkeMailOnFailure As System.Windows.Forms.CheckBox
End Class
