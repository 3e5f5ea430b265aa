<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScheduleListingTime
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
        Me.TimePicker = New System.Windows.Forms.DateTimePicker()
        Me.radListNow = New System.Windows.Forms.RadioButton()
        Me.radScheduled = New System.Windows.Forms.RadioButton()
        Me.radListHold = New System.Windows.Forms.RadioButton()
        Me.DatePicker = New System.Windows.Forms.MonthCalendar()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TimePicker
        '
        Me.TimePicker.CustomFormat = "HH:mm"
        Me.TimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimePicker.Location = New System.Drawing.Point(241, 147)
        Me.TimePicker.Name = "TimePicker"
        Me.TimePicker.ShowUpDown = True
        Me.TimePicker.Size = New System.Drawing.Size(72, 20)
        Me.TimePicker.TabIndex = 1
        '
        'radListNow
        '
        Me.radListNow.AutoSize = True
        Me.radListNow.Checked = True
        Me.radListNow.Location = New System.Drawing.Point(38, 35)
        Me.radListNow.Name = "radListNow"
        Me.radListNow.Size = New System.Drawing.Size(139, 17)
        Me.radListNow.TabIndex = 2
        Me.radListNow.TabStop = True
        Me.radListNow.Text = "List Now In Background"
        Me.radListNow.UseVisualStyleBackColor = True
        '
        'radScheduled
        '
        Me.radScheduled.AutoSize = True
        Me.radScheduled.Location = New System.Drawing.Point(38, 106)
        Me.radScheduled.Name = "radScheduled"
        Me.radScheduled.Size = New System.Drawing.Size(134, 17)
        Me.radScheduled.TabIndex = 3
        Me.radScheduled.Text = "List At Scheduled Time"
        Me.radScheduled.UseVisualStyleBackColor = True
        '
        'radListHold
        '
        Me.radListHold.AutoSize = True
        Me.radListHold.Location = New System.Drawing.Point(38, 70)
        Me.radListHold.Name = "radListHold"
        Me.radListHold.Size = New System.Drawing.Size(83, 17)
        Me.radListHold.TabIndex = 4
        Me.radListHold.Text = "Put On Hold"
        Me.radListHold.UseVisualStyleBackColor = True
        '
        'DatePicker
        '
        Me.DatePicker.Location = New System.Drawing.Point(38, 147)
        Me.DatePicker.Name = "DatePicker"
        Me.DatePicker.TabIndex = 5
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(241, 354)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(59, 31)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(38, 354)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(59, 31)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmScheduleListingTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(335, 397)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.DatePicker)
        Me.Controls.Add(Me.radListHold)
        Me.Controls.Add(Me.radScheduled)
        Me.Controls.Add(Me.radListNow)
        Me.Controls.Add(Me.TimePicker)
        Me.Name = "frmScheduleListingTime"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listing Scheduling"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents radListNow As System.Windows.Forms.RadioButton
    Friend WithEvents radScheduled As System.Windows.Forms.RadioButton
    Friend WithEvents radListHold As System.Windows.Forms.RadioButton
    Friend WithEvents DatePicker As System.Windows.Forms.MonthCalendar
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
