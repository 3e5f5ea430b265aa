<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStoreCategoryChooser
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
        Me.CtlStores1 = New DalriRa.ctlStores()
        Me.SuspendLayout()
        '
        'CtlStores1
        '
        Me.CtlStores1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlStores1.Location = New System.Drawing.Point(0, 0)
        Me.CtlStores1.Name = "CtlStores1"
        Me.CtlStores1.Size = New System.Drawing.Size(338, 370)
        Me.CtlStores1.TabIndex = 0
        '
        'frmStoreCategoryChooser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(338, 370)
        Me.Controls.Add(Me.CtlStores1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStoreCategoryChooser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Store Category"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlStores1 As DalriRa.ctlStores

End Class
