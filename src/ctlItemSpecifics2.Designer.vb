<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlItemSpecifics2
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
        Me.components = New System.ComponentModel.Container()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtItem = New System.Windows.Forms.TextBox()
        Me.cmbItem = New System.Windows.Forms.ComboBox()
        Me.chkItems = New System.Windows.Forms.CheckedListBox()
        Me.ttMessage = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(3, 6)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(150, 15)
        Me.lblName.TabIndex = 0
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtItem
        '
        Me.txtItem.Location = New System.Drawing.Point(159, 3)
        Me.txtItem.Name = "txtItem"
        Me.txtItem.Size = New System.Drawing.Size(210, 20)
        Me.txtItem.TabIndex = 1
        '
        'cmbItem
        '
        Me.cmbItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItem.Location = New System.Drawing.Point(159, 3)
        Me.cmbItem.Name = "cmbItem"
        Me.cmbItem.Size = New System.Drawing.Size(210, 21)
        Me.cmbItem.TabIndex = 2
        Me.cmbItem.Visible = False
        '
        'chkItems
        '
        Me.chkItems.CheckOnClick = True
        Me.chkItems.Location = New System.Drawing.Point(159, 3)
        Me.chkItems.Name = "chkItems"
        Me.chkItems.Size = New System.Drawing.Size(210, 79)
        Me.chkItems.TabIndex = 3
        Me.chkItems.Visible = False
        '
        'ctlItemSpecifics2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkItems)
        Me.Controls.Add(Me.cmbItem)
        Me.Controls.Add(Me.txtItem)
        Me.Controls.Add(Me.lblName)
        Me.Name = "ctlItemSpecifics2"
        Me.Size = New System.Drawing.Size(375, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtItem As System.Windows.Forms.TextBox
    Friend WithEvents cmbItem As System.Windows.Forms.ComboBox
    Friend WithEvents chkItems As System.Windows.Forms.CheckedListBox
    Friend WithEvents ttMessage As System.Windows.Forms.ToolTip

End Class
