<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListMultiple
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

    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkShowFromAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnListItem As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataSourceColumnBinder1 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListMultiple))
        Me.XPTable = New XPTable.Models.Table()
        Me.ColumnModel1 = New XPTable.Models.ColumnModel()
        Me.TableModel1 = New XPTable.Models.TableModel()
        Me.btnListItem = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.chkShowFromAll = New System.Windows.Forms.CheckBox()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XPTable
        '
        Me.XPTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = DataSourceColumnBinder1
        Me.XPTable.FullRowSelect = True
        Me.XPTable.Location = New System.Drawing.Point(12, 68)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.NoItemsText = "No Previously Saved Items"
        Me.XPTable.Size = New System.Drawing.Size(778, 206)
        Me.XPTable.TabIndex = 0
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'btnListItem
        '
        Me.btnListItem.Location = New System.Drawing.Point(60, 312)
        Me.btnListItem.Name = "btnListItem"
        Me.btnListItem.Size = New System.Drawing.Size(131, 43)
        Me.btnListItem.TabIndex = 3
        Me.btnListItem.Text = "List Selected Items"
        Me.btnListItem.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(470, 322)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        Me.btnOK.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(710, 322)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'chkShowFromAll
        '
        Me.chkShowFromAll.AutoSize = True
        Me.chkShowFromAll.Location = New System.Drawing.Point(639, 34)
        Me.chkShowFromAll.Name = "chkShowFromAll"
        Me.chkShowFromAll.Size = New System.Drawing.Size(151, 17)
        Me.chkShowFromAll.TabIndex = 6
        Me.chkShowFromAll.Text = "Show listings from all users"
        Me.chkShowFromAll.UseVisualStyleBackColor = True
        '
        'frmListMultiple
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(805, 374)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkShowFromAll)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnListItem)
        Me.Controls.Add(Me.XPTable)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmListMultiple"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Load Previous Item"
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
