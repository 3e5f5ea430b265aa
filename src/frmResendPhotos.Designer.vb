<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResendPhotos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResendPhotos))
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboNumDays = New System.Windows.Forms.ComboBox
        Me.btnSend = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(62, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(455, 119)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'cboNumDays
        '
        Me.cboNumDays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNumDays.FormattingEnabled = True
        Me.cboNumDays.Location = New System.Drawing.Point(65, 194)
        Me.cboNumDays.Name = "cboNumDays"
        Me.cboNumDays.Size = New System.Drawing.Size(168, 21)
        Me.cboNumDays.TabIndex = 1
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(158, 257)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(75, 23)
        Me.btnSend.TabIndex = 2
        Me.btnSend.Text = "Send"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'frmResendPhotos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(695, 399)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.cboNumDays)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmResendPhotos"
        Me.Text = "Resend Photos to Server"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboNumDays As System.Windows.Forms.ComboBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
End Class
