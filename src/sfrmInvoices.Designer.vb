<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sfrmInvoices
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
        Me.grpInvoiceLogo = New System.Windows.Forms.GroupBox()
        Me.btnLogoBrowse = New System.Windows.Forms.Button()
        Me.txtLogoFilename = New System.Windows.Forms.TextBox()
        Me.radLogoUseOwnPicture = New System.Windows.Forms.RadioButton()
        Me.radLogoNoLogo = New System.Windows.Forms.RadioButton()
        Me.grpEdit = New System.Windows.Forms.GroupBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.grpInvoicePrinter = New System.Windows.Forms.GroupBox()
        Me.txtMessage6 = New System.Windows.Forms.TextBox()
        Me.txtMessage5 = New System.Windows.Forms.TextBox()
        Me.txtMessage4 = New System.Windows.Forms.TextBox()
        Me.txtMessage3 = New System.Windows.Forms.TextBox()
        Me.txtMessage2 = New System.Windows.Forms.TextBox()
        Me.txtMessage1 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.grpInvoiceLogo.SuspendLayout()
        Me.grpEdit.SuspendLayout()
        Me.grpInvoicePrinter.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpInvoiceLogo
        '
        Me.grpInvoiceLogo.Controls.Add(Me.btnLogoBrowse)
        Me.grpInvoiceLogo.Controls.Add(Me.txtLogoFilename)
        Me.grpInvoiceLogo.Controls.Add(Me.radLogoUseOwnPicture)
        Me.grpInvoiceLogo.Controls.Add(Me.radLogoNoLogo)
        Me.grpInvoiceLogo.Location = New System.Drawing.Point(5, 12)
        Me.grpInvoiceLogo.Name = "grpInvoiceLogo"
        Me.grpInvoiceLogo.Size = New System.Drawing.Size(387, 127)
        Me.grpInvoiceLogo.TabIndex = 1
        Me.grpInvoiceLogo.TabStop = False
        Me.grpInvoiceLogo.Text = "Seller logo for invoice"
        '
        'btnLogoBrowse
        '
        Me.btnLogoBrowse.Location = New System.Drawing.Point(302, 100)
        Me.btnLogoBrowse.Name = "btnLogoBrowse"
        Me.btnLogoBrowse.Size = New System.Drawing.Size(71, 21)
        Me.btnLogoBrowse.TabIndex = 17
        Me.btnLogoBrowse.Text = "Browse"
        Me.btnLogoBrowse.UseVisualStyleBackColor = True
        '
        'txtLogoFilename
        '
        Me.txtLogoFilename.Location = New System.Drawing.Point(47, 76)
        Me.txtLogoFilename.Name = "txtLogoFilename"
        Me.txtLogoFilename.Size = New System.Drawing.Size(326, 20)
        Me.txtLogoFilename.TabIndex = 16
        '
        'radLogoUseOwnPicture
        '
        Me.radLogoUseOwnPicture.AutoSize = True
        Me.radLogoUseOwnPicture.Location = New System.Drawing.Point(25, 52)
        Me.radLogoUseOwnPicture.Name = "radLogoUseOwnPicture"
        Me.radLogoUseOwnPicture.Size = New System.Drawing.Size(232, 17)
        Me.radLogoUseOwnPicture.TabIndex = 15
        Me.radLogoUseOwnPicture.Text = "Use your own picture - Enter filename below"
        Me.radLogoUseOwnPicture.UseVisualStyleBackColor = True
        '
        'radLogoNoLogo
        '
        Me.radLogoNoLogo.AutoSize = True
        Me.radLogoNoLogo.Location = New System.Drawing.Point(25, 29)
        Me.radLogoNoLogo.Name = "radLogoNoLogo"
        Me.radLogoNoLogo.Size = New System.Drawing.Size(114, 17)
        Me.radLogoNoLogo.TabIndex = 14
        Me.radLogoNoLogo.Text = "No logo for invoice"
        Me.radLogoNoLogo.UseVisualStyleBackColor = True
        '
        'grpEdit
        '
        Me.grpEdit.Controls.Add(Me.btnSave)
        Me.grpEdit.Location = New System.Drawing.Point(266, 367)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(126, 52)
        Me.grpEdit.TabIndex = 22
        Me.grpEdit.TabStop = False
        Me.grpEdit.Text = "Save Invoice Settings"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(25, 19)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(76, 25)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'grpInvoicePrinter
        '
        Me.grpInvoicePrinter.Controls.Add(Me.txtMessage6)
        Me.grpInvoicePrinter.Controls.Add(Me.txtMessage5)
        Me.grpInvoicePrinter.Controls.Add(Me.txtMessage4)
        Me.grpInvoicePrinter.Controls.Add(Me.txtMessage3)
        Me.grpInvoicePrinter.Controls.Add(Me.txtMessage2)
        Me.grpInvoicePrinter.Controls.Add(Me.txtMessage1)
        Me.grpInvoicePrinter.Location = New System.Drawing.Point(5, 145)
        Me.grpInvoicePrinter.Name = "grpInvoicePrinter"
        Me.grpInvoicePrinter.Size = New System.Drawing.Size(387, 216)
        Me.grpInvoicePrinter.TabIndex = 14
        Me.grpInvoicePrinter.TabStop = False
        Me.grpInvoicePrinter.Text = "Personal message"
        '
        'txtMessage6
        '
        Me.txtMessage6.Location = New System.Drawing.Point(24, 162)
        Me.txtMessage6.MaxLength = 70
        Me.txtMessage6.Name = "txtMessage6"
        Me.txtMessage6.Size = New System.Drawing.Size(349, 20)
        Me.txtMessage6.TabIndex = 5
        '
        'txtMessage5
        '
        Me.txtMessage5.Location = New System.Drawing.Point(24, 136)
        Me.txtMessage5.MaxLength = 70
        Me.txtMessage5.Name = "txtMessage5"
        Me.txtMessage5.Size = New System.Drawing.Size(349, 20)
        Me.txtMessage5.TabIndex = 4
        '
        'txtMessage4
        '
        Me.txtMessage4.Location = New System.Drawing.Point(24, 110)
        Me.txtMessage4.MaxLength = 70
        Me.txtMessage4.Name = "txtMessage4"
        Me.txtMessage4.Size = New System.Drawing.Size(349, 20)
        Me.txtMessage4.TabIndex = 3
        '
        'txtMessage3
        '
        Me.txtMessage3.Location = New System.Drawing.Point(24, 84)
        Me.txtMessage3.MaxLength = 70
        Me.txtMessage3.Name = "txtMessage3"
        Me.txtMessage3.Size = New System.Drawing.Size(349, 20)
        Me.txtMessage3.TabIndex = 2
        '
        'txtMessage2
        '
        Me.txtMessage2.Location = New System.Drawing.Point(24, 58)
        Me.txtMessage2.MaxLength = 70
        Me.txtMessage2.Name = "txtMessage2"
        Me.txtMessage2.Size = New System.Drawing.Size(349, 20)
        Me.txtMessage2.TabIndex = 1
        '
        'txtMessage1
        '
        Me.txtMessage1.Location = New System.Drawing.Point(24, 32)
        Me.txtMessage1.MaxLength = 70
        Me.txtMessage1.Name = "txtMessage1"
        Me.txtMessage1.Size = New System.Drawing.Size(349, 20)
        Me.txtMessage1.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'sfrmInvoices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(404, 431)
        Me.Controls.Add(Me.grpInvoicePrinter)
        Me.Controls.Add(Me.grpEdit)
        Me.Controls.Add(Me.grpInvoiceLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "sfrmInvoices"
        Me.Text = "sfrmUserDetails"
        Me.grpInvoiceLogo.ResumeLayout(False)
        Me.grpInvoiceLogo.PerformLayout()
        Me.grpEdit.ResumeLayout(False)
        Me.grpInvoicePrinter.ResumeLayout(False)
        Me.grpInvoicePrinter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpInvoiceLogo As System.Windows.Forms.GroupBox
    Friend WithEvents grpEdit As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents grpInvoicePrinter As System.Windows.Forms.GroupBox
    Friend WithEvents radLogoNoLogo As System.Windows.Forms.RadioButton
    Friend WithEvents btnLogoBrowse As System.Windows.Forms.Button
    Friend WithEvents txtLogoFilename As System.Windows.Forms.TextBox
    Friend WithEvents radLogoUseOwnPicture As System.Windows.Forms.RadioButton
    Friend WithEvents txtMessage1 As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage6 As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage5 As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage2 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
