<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sfrmAutomatedEmails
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
        Me.components = New System.ComponentModel.Container
        Me.grpSetTextNames = New System.Windows.Forms.GroupBox
        Me.chkEmailWinningBid = New System.Windows.Forms.CheckBox
        Me.cboWinningBid = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.grpEdit = New System.Windows.Forms.GroupBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.cmnuSetText = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkPaymentReminder = New System.Windows.Forms.CheckBox
        Me.cboPaymentReminder = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkPaymentReceived = New System.Windows.Forms.CheckBox
        Me.cboPaymentReceived = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkItemDispatched = New System.Windows.Forms.CheckBox
        Me.cboItemDispatched = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.chkFeedbackReminder = New System.Windows.Forms.CheckBox
        Me.cboFeedbackReminder = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboPaymentReminderDaysAfterEnd = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboFeedbackReminderDaysAfterDispatch = New System.Windows.Forms.ComboBox
        Me.grpSetTextNames.SuspendLayout()
        Me.grpEdit.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpSetTextNames
        '
        Me.grpSetTextNames.Controls.Add(Me.chkEmailWinningBid)
        Me.grpSetTextNames.Controls.Add(Me.cboWinningBid)
        Me.grpSetTextNames.Controls.Add(Me.Label7)
        Me.grpSetTextNames.Location = New System.Drawing.Point(5, -1)
        Me.grpSetTextNames.Name = "grpSetTextNames"
        Me.grpSetTextNames.Size = New System.Drawing.Size(387, 74)
        Me.grpSetTextNames.TabIndex = 1
        Me.grpSetTextNames.TabStop = False
        Me.grpSetTextNames.Text = "Winning Bids"
        '
        'chkEmailWinningBid
        '
        Me.chkEmailWinningBid.AutoSize = True
        Me.chkEmailWinningBid.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEmailWinningBid.Location = New System.Drawing.Point(238, 15)
        Me.chkEmailWinningBid.Name = "chkEmailWinningBid"
        Me.chkEmailWinningBid.Size = New System.Drawing.Size(126, 17)
        Me.chkEmailWinningBid.TabIndex = 14
        Me.chkEmailWinningBid.Text = "Email on Winning Bid"
        Me.chkEmailWinningBid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEmailWinningBid.UseVisualStyleBackColor = True
        '
        'cboWinningBid
        '
        Me.cboWinningBid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWinningBid.FormattingEnabled = True
        Me.cboWinningBid.Location = New System.Drawing.Point(98, 38)
        Me.cboWinningBid.Name = "cboWinningBid"
        Me.cboWinningBid.Size = New System.Drawing.Size(266, 21)
        Me.cboWinningBid.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Set Text Name"
        '
        'grpEdit
        '
        Me.grpEdit.Controls.Add(Me.btnSave)
        Me.grpEdit.Controls.Add(Me.btnCancel)
        Me.grpEdit.Location = New System.Drawing.Point(155, 379)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(237, 52)
        Me.grpEdit.TabIndex = 22
        Me.grpEdit.TabStop = False
        Me.grpEdit.Text = "Save"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(138, 19)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(76, 25)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(26, 19)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 25)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'cmnuSetText
        '
        Me.cmnuSetText.Name = "cmnuSetText"
        Me.cmnuSetText.Size = New System.Drawing.Size(61, 4)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cboPaymentReminderDaysAfterEnd)
        Me.GroupBox1.Controls.Add(Me.chkPaymentReminder)
        Me.GroupBox1.Controls.Add(Me.cboPaymentReminder)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 75)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(387, 74)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Payment Reminder"
        '
        'chkPaymentReminder
        '
        Me.chkPaymentReminder.AutoSize = True
        Me.chkPaymentReminder.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPaymentReminder.Location = New System.Drawing.Point(214, 15)
        Me.chkPaymentReminder.Name = "chkPaymentReminder"
        Me.chkPaymentReminder.Size = New System.Drawing.Size(143, 17)
        Me.chkPaymentReminder.TabIndex = 14
        Me.chkPaymentReminder.Text = "Email Payment Reminder"
        Me.chkPaymentReminder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPaymentReminder.UseVisualStyleBackColor = True
        '
        'cboPaymentReminder
        '
        Me.cboPaymentReminder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaymentReminder.FormattingEnabled = True
        Me.cboPaymentReminder.Location = New System.Drawing.Point(98, 38)
        Me.cboPaymentReminder.Name = "cboPaymentReminder"
        Me.cboPaymentReminder.Size = New System.Drawing.Size(266, 21)
        Me.cboPaymentReminder.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Set Text Name"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkPaymentReceived)
        Me.GroupBox2.Controls.Add(Me.cboPaymentReceived)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 151)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(387, 74)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Payment Received"
        '
        'chkPaymentReceived
        '
        Me.chkPaymentReceived.AutoSize = True
        Me.chkPaymentReceived.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPaymentReceived.Location = New System.Drawing.Point(205, 15)
        Me.chkPaymentReceived.Name = "chkPaymentReceived"
        Me.chkPaymentReceived.Size = New System.Drawing.Size(159, 17)
        Me.chkPaymentReceived.TabIndex = 14
        Me.chkPaymentReceived.Text = "Email on Payment Received"
        Me.chkPaymentReceived.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPaymentReceived.UseVisualStyleBackColor = True
        '
        'cboPaymentReceived
        '
        Me.cboPaymentReceived.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaymentReceived.FormattingEnabled = True
        Me.cboPaymentReceived.Location = New System.Drawing.Point(98, 38)
        Me.cboPaymentReceived.Name = "cboPaymentReceived"
        Me.cboPaymentReceived.Size = New System.Drawing.Size(266, 21)
        Me.cboPaymentReceived.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Set Text Name"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkItemDispatched)
        Me.GroupBox3.Controls.Add(Me.cboItemDispatched)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 227)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(387, 74)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Item Dispatched"
        '
        'chkItemDispatched
        '
        Me.chkItemDispatched.AutoSize = True
        Me.chkItemDispatched.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemDispatched.Location = New System.Drawing.Point(218, 15)
        Me.chkItemDispatched.Name = "chkItemDispatched"
        Me.chkItemDispatched.Size = New System.Drawing.Size(146, 17)
        Me.chkItemDispatched.TabIndex = 14
        Me.chkItemDispatched.Text = "Email on Item Dispatched"
        Me.chkItemDispatched.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemDispatched.UseVisualStyleBackColor = True
        '
        'cboItemDispatched
        '
        Me.cboItemDispatched.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemDispatched.FormattingEnabled = True
        Me.cboItemDispatched.Location = New System.Drawing.Point(98, 38)
        Me.cboItemDispatched.Name = "cboItemDispatched"
        Me.cboItemDispatched.Size = New System.Drawing.Size(266, 21)
        Me.cboItemDispatched.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Set Text Name"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.cboFeedbackReminderDaysAfterDispatch)
        Me.GroupBox4.Controls.Add(Me.chkFeedbackReminder)
        Me.GroupBox4.Controls.Add(Me.cboFeedbackReminder)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 303)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(387, 74)
        Me.GroupBox4.TabIndex = 28
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Feedback Reminder"
        '
        'chkFeedbackReminder
        '
        Me.chkFeedbackReminder.AutoSize = True
        Me.chkFeedbackReminder.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFeedbackReminder.Location = New System.Drawing.Point(214, 15)
        Me.chkFeedbackReminder.Name = "chkFeedbackReminder"
        Me.chkFeedbackReminder.Size = New System.Drawing.Size(150, 17)
        Me.chkFeedbackReminder.TabIndex = 14
        Me.chkFeedbackReminder.Text = "Email Feedback Reminder"
        Me.chkFeedbackReminder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFeedbackReminder.UseVisualStyleBackColor = True
        '
        'cboFeedbackReminder
        '
        Me.cboFeedbackReminder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFeedbackReminder.FormattingEnabled = True
        Me.cboFeedbackReminder.Location = New System.Drawing.Point(98, 38)
        Me.cboFeedbackReminder.Name = "cboFeedbackReminder"
        Me.cboFeedbackReminder.Size = New System.Drawing.Size(266, 21)
        Me.cboFeedbackReminder.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Set Text Name"
        '
        'cboPaymentReminderDaysAfterEnd
        '
        Me.cboPaymentReminderDaysAfterEnd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaymentReminderDaysAfterEnd.FormattingEnabled = True
        Me.cboPaymentReminderDaysAfterEnd.Location = New System.Drawing.Point(150, 13)
        Me.cboPaymentReminderDaysAfterEnd.Name = "cboPaymentReminderDaysAfterEnd"
        Me.cboPaymentReminderDaysAfterEnd.Size = New System.Drawing.Size(57, 21)
        Me.cboPaymentReminderDaysAfterEnd.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(68, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Days after end"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(46, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Days after dispatch"
        '
        'cboFeedbackReminderDaysAfterDispatch
        '
        Me.cboFeedbackReminderDaysAfterDispatch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFeedbackReminderDaysAfterDispatch.FormattingEnabled = True
        Me.cboFeedbackReminderDaysAfterDispatch.Location = New System.Drawing.Point(150, 13)
        Me.cboFeedbackReminderDaysAfterDispatch.Name = "cboFeedbackReminderDaysAfterDispatch"
        Me.cboFeedbackReminderDaysAfterDispatch.Size = New System.Drawing.Size(57, 21)
        Me.cboFeedbackReminderDaysAfterDispatch.TabIndex = 17
        '
        'sfrmAutomatedEmails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(404, 431)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpEdit)
        Me.Controls.Add(Me.grpSetTextNames)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "sfrmAutomatedEmails"
        Me.Text = "sfrmUserDetails"
        Me.grpSetTextNames.ResumeLayout(False)
        Me.grpSetTextNames.PerformLayout()
        Me.grpEdit.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpSetTextNames As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents grpEdit As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cboWinningBid As System.Windows.Forms.ComboBox
    Friend WithEvents cmnuSetText As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents chkEmailWinningBid As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPaymentReminder As System.Windows.Forms.CheckBox
    Friend WithEvents cboPaymentReminder As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPaymentReceived As System.Windows.Forms.CheckBox
    Friend WithEvents cboPaymentReceived As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkItemDispatched As System.Windows.Forms.CheckBox
    Friend WithEvents cboItemDispatched As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkFeedbackReminder As System.Windows.Forms.CheckBox
    Friend WithEvents cboFeedbackReminder As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboPaymentReminderDaysAfterEnd As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboFeedbackReminderDaysAfterDispatch As System.Windows.Forms.ComboBox
End Class
