<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnsoldItems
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
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.btnClose = New System.Windows.Forms.Button
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XPTable
        '
        Me.XPTable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.FullRowSelect = True
        Me.XPTable.Location = New System.Drawing.Point(12, 12)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.NoItemsText = "There are no Unsold Items"
        Me.XPTable.Size = New System.Drawing.Size(610, 300)
        Me.XPTable.TabIndex = 0
        Me.XPTable.TableModel = Me.TableModel1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(547, 320)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmUnsoldItems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 353)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.XPTable)
        Me.Name = "frmUnsoldItems"
        Me.Text = "Unsold Items"
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents btnClose As System.Windows.Forms.Button

End Class
