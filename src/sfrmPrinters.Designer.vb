<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sfrmPrinters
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
        Me.grpLabelPrinter = New System.Windows.Forms.GroupBox
        Me.cboLabelPrinter = New System.Windows.Forms.ComboBox
        Me.lblLabelPrinter = New System.Windows.Forms.Label
        Me.grpEdit = New System.Windows.Forms.GroupBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.grpInvoicePrinter = New System.Windows.Forms.GroupBox
        Me.cboInvoicePrinter = New System.Windows.Forms.ComboBox
        Me.lblInvoicePrinter = New System.Windows.Forms.Label
        Me.grpLabelPrinter.SuspendLayout()
        Me.grpEdit.SuspendLayout()
        Me.grpInvoicePrinter.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLabelPrinter
        '
        Me.grpLabelPrinter.Controls.Add(Me.cboLabelPrinter)
        Me.grpLabelPrinter.Controls.Add(Me.lblLabelPrinter)
        Me.grpLabelPrinter.Location = New System.Drawing.Point(5, 12)
        Me.grpLabelPrinter.Name = "grpLabelPrinter"
        Me.grpLabelPrinter.Size = New System.Drawing.Size(387, 127)
        Me.grpLabelPrinter.TabIndex = 1
        Me.grpLabelPrinter.TabStop = False
        Me.grpLabelPrinter.Text = "Label Printer"
        '
        'cboLabelPrinter
        '
        Me.cboLabelPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLabelPrinter.FormattingEnabled = True
        Me.cboLabelPrinter.Location = New System.Drawing.Point(90, 24)
        Me.cboLabelPrinter.Name = "cboLabelPrinter"
        Me.cboLabelPrinter.Size = New System.Drawing.Size(283, 21)
        Me.cboLabelPrinter.TabIndex = 13
        '
        'lblLabelPrinter
        '
        Me.lblLabelPrinter.AutoSize = True
        Me.lblLabelPrinter.Location = New System.Drawing.Point(9, 27)
        Me.lblLabelPrinter.Name = "lblLabelPrinter"
        Me.lblLabelPrinter.Size = New System.Drawing.Size(66, 13)
        Me.lblLabelPrinter.TabIndex = 12
        Me.lblLabelPrinter.Text = "Label Printer"
        '
        'grpEdit
        '
        Me.grpEdit.Controls.Add(Me.btnSave)
        Me.grpEdit.Location = New System.Drawing.Point(266, 311)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(126, 108)
        Me.grpEdit.TabIndex = 22
        Me.grpEdit.TabStop = False
        Me.grpEdit.Text = "Save Printers"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(19, 39)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(76, 25)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'grpInvoicePrinter
        '
        Me.grpInvoicePrinter.Controls.Add(Me.cboInvoicePrinter)
        Me.grpInvoicePrinter.Controls.Add(Me.lblInvoicePrinter)
        Me.grpInvoicePrinter.Location = New System.Drawing.Point(5, 145)
        Me.grpInvoicePrinter.Name = "grpInvoicePrinter"
        Me.grpInvoicePrinter.Size = New System.Drawing.Size(387, 127)
        Me.grpInvoicePrinter.TabIndex = 14
        Me.grpInvoicePrinter.TabStop = False
        Me.grpInvoicePrinter.Text = "Invoice Printer"
        '
        'cboInvoicePrinter
        '
        Me.cboInvoicePrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInvoicePrinter.FormattingEnabled = True
        Me.cboInvoicePrinter.Location = New System.Drawing.Point(90, 24)
        Me.cboInvoicePrinter.Name = "cboInvoicePrinter"
        Me.cboInvoicePrinter.Size = New System.Drawing.Size(283, 21)
        Me.cboInvoicePrinter.TabIndex = 14
        '
        'lblInvoicePrinter
        '
        Me.lblInvoicePrinter.AutoSize = True
        Me.lblInvoicePrinter.Location = New System.Drawing.Point(9, 27)
        Me.lblInvoicePrinter.Name = "lblInvoicePrinter"
        Me.lblInvoicePrinter.Size = New System.Drawing.Size(75, 13)
        Me.lblInvoicePrinter.TabIndex = 12
        Me.lblInvoicePrinter.Text = "Invoice Printer"
        '
        'sfrmPrinters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(404, 431)
        Me.Controls.Add(Me.grpInvoicePrinter)
        Me.Controls.Add(Me.grpEdit)
        Me.Controls.Add(Me.grpLabelPrinter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "sfrmPrinters"
        Me.Text = "sfrmUserDetails"
        Me.grpLabelPrinter.ResumeLayout(False)
        Me.grpLabelPrinter.PerformLayout()
        Me.grpEdit.ResumeLayout(False)
        Me.grpInvoicePrinter.ResumeLayout(False)
        Me.grpInvoicePrinter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpLabelPrinter As System.Windows.Forms.GroupBox
    Friend WithEvents lblLabelPrinter As System.Windows.Forms.Label
    Friend WithEvents grpEdit As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents grpInvoicePrinter As System.Windows.Forms.GroupBox
    Friend WithEvents lblInvoicePrinter As System.Windows.Forms.Label
    Friend WithEvents cboLabelPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents cboInvoicePrinter As System.Windows.Forms.ComboBox
End Class
