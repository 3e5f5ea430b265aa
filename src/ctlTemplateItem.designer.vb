<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTemplateItem
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.picTemplate = New System.Windows.Forms.PictureBox
        Me.lblTemplateName = New System.Windows.Forms.Label
        CType(Me.picTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picTemplate
        '
        Me.picTemplate.Location = New System.Drawing.Point(3, 3)
        Me.picTemplate.Name = "picTemplate"
        Me.picTemplate.Size = New System.Drawing.Size(200, 300)
        Me.picTemplate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTemplate.TabIndex = 0
        Me.picTemplate.TabStop = False
        '
        'lblTemplateName
        '
        Me.lblTemplateName.Location = New System.Drawing.Point(3, 306)
        Me.lblTemplateName.Name = "lblTemplateName"
        Me.lblTemplateName.Size = New System.Drawing.Size(200, 34)
        Me.lblTemplateName.TabIndex = 1
        Me.lblTemplateName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctlTemplateItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Moccasin
        Me.Controls.Add(Me.lblTemplateName)
        Me.Controls.Add(Me.picTemplate)
        Me.Name = "ctlTemplateItem"
        Me.Size = New System.Drawing.Size(205, 344)
        CType(Me.picTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picTemplate As System.Windows.Forms.PictureBox
    Friend WithEvents lblTemplateName As System.Windows.Forms.Label

End Class
