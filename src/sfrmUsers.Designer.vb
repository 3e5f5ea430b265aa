<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sfrmUsers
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
        Dim DataSourceColumnBinder1 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder
        Me.grpCurrentUsers = New System.Windows.Forms.GroupBox
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.grpEdit = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnAddNewUser = New System.Windows.Forms.Button
        Me.grpCurrentUsers.SuspendLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEdit.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpCurrentUsers
        '
        Me.grpCurrentUsers.Controls.Add(Me.XPTable)
        Me.grpCurrentUsers.Location = New System.Drawing.Point(5, 12)
        Me.grpCurrentUsers.Name = "grpCurrentUsers"
        Me.grpCurrentUsers.Size = New System.Drawing.Size(399, 305)
        Me.grpCurrentUsers.TabIndex = 1
        Me.grpCurrentUsers.TabStop = False
        Me.grpCurrentUsers.Text = "Current Users"
        '
        'XPTable
        '
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = DataSourceColumnBinder1
        Me.XPTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XPTable.Location = New System.Drawing.Point(3, 16)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(393, 286)
        Me.XPTable.TabIndex = 0
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'grpEdit
        '
        Me.grpEdit.Controls.Add(Me.TableLayoutPanel1)
        Me.grpEdit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpEdit.Location = New System.Drawing.Point(0, 323)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(404, 108)
        Me.grpEdit.TabIndex = 22
        Me.grpEdit.TabStop = False
        Me.grpEdit.Text = "Add New User"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnAddNewUser, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(398, 89)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnAddNewUser
        '
        Me.btnAddNewUser.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAddNewUser.Location = New System.Drawing.Point(161, 32)
        Me.btnAddNewUser.Name = "btnAddNewUser"
        Me.btnAddNewUser.Size = New System.Drawing.Size(76, 25)
        Me.btnAddNewUser.TabIndex = 0
        Me.btnAddNewUser.Text = "Add New User"
        Me.btnAddNewUser.UseVisualStyleBackColor = True
        '
        'sfrmUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(404, 431)
        Me.Controls.Add(Me.grpEdit)
        Me.Controls.Add(Me.grpCurrentUsers)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "sfrmUsers"
        Me.Text = "sfrmUserDetails"
        Me.grpCurrentUsers.ResumeLayout(False)
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEdit.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpCurrentUsers As System.Windows.Forms.GroupBox
    Friend WithEvents grpEdit As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddNewUser As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
End Class
