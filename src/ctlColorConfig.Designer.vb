<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlColorConfig
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.btnColor = New System.Windows.Forms.Button()
        Me.lblSwatch = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnColor
        '
        Me.btnColor.Location = New System.Drawing.Point(3, 3)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(140, 26)
        Me.btnColor.TabIndex = 0
        Me.btnColor.UseVisualStyleBackColor = True
        '
        'lblSwatch
        '
        Me.lblSwatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSwatch.Location = New System.Drawing.Point(149, 3)
        Me.lblSwatch.Name = "lblSwatch"
        Me.lblSwatch.Size = New System.Drawing.Size(36, 26)
        Me.lblSwatch.TabIndex = 1
        '
        'ctlColorConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblSwatch)
        Me.Controls.Add(Me.btnColor)
        Me.Name = "ctlColorConfig"
        Me.Size = New System.Drawing.Size(191, 34)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents lblSwatch As System.Windows.Forms.Label

End Class
