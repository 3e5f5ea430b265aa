<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetMyeBaySelling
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

    Friend WithEvents XPSelling As XPTable.Models.Table
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents ColumnModel2 As XPTable.Models.ColumnModel
    Friend WithEvents ColumnModel3 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel2 As XPTable.Models.TableModel
    Friend WithEvents TableModel3 As XPTable.Models.TableModel
    Friend WithEvents XPSold As XPTable.Models.Table
    Friend WithEvents XPUnsold As XPTable.Models.Table
    Friend WithEvents btnSellRefresh As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGetMyeBaySelling))
        Me.XPSelling = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.ColumnModel2 = New XPTable.Models.ColumnModel
        Me.TableModel2 = New XPTable.Models.TableModel
        Me.XPSold = New XPTable.Models.Table
        Me.ColumnModel3 = New XPTable.Models.ColumnModel
        Me.TableModel3 = New XPTable.Models.TableModel
        Me.XPUnsold = New XPTable.Models.Table
        Me.btnSellRefresh = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.XPSelling, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XPSold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XPUnsold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XPSelling
        '
        Me.XPSelling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPSelling.ColumnModel = Me.ColumnModel1
        Me.XPSelling.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPSelling.FullRowSelect = True
        Me.XPSelling.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPSelling.Location = New System.Drawing.Point(6, 51)
        Me.XPSelling.Name = "XPSelling"
        Me.XPSelling.Size = New System.Drawing.Size(1000, 150)
        Me.XPSelling.TabIndex = 0
        Me.XPSelling.TableModel = Me.TableModel1
        Me.XPSelling.Text = "Table1"
        '
        'TableModel1
        '
        '
        'XPSold
        '
        Me.XPSold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPSold.ColumnModel = Me.ColumnModel2
        Me.XPSold.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPSold.FullRowSelect = True
        Me.XPSold.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPSold.Location = New System.Drawing.Point(8, 238)
        Me.XPSold.Name = "XPSold"
        Me.XPSold.Size = New System.Drawing.Size(1000, 150)
        Me.XPSold.TabIndex = 2
        Me.XPSold.TableModel = Me.TableModel2
        Me.XPSold.Text = "Table3"
        '
        'TableModel2
        '
        '
        'XPUnsold
        '
        Me.XPUnsold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPUnsold.ColumnModel = Me.ColumnModel3
        Me.XPUnsold.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPUnsold.FullRowSelect = True
        Me.XPUnsold.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPUnsold.Location = New System.Drawing.Point(8, 436)
        Me.XPUnsold.Name = "XPUnsold"
        Me.XPUnsold.Size = New System.Drawing.Size(1000, 150)
        Me.XPUnsold.TabIndex = 3
        Me.XPUnsold.TableModel = Me.TableModel3
        Me.XPUnsold.Text = "Table4"
        '
        'btnSellRefresh
        '
        Me.btnSellRefresh.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSellRefresh.Location = New System.Drawing.Point(920, 682)
        Me.btnSellRefresh.Name = "btnSellRefresh"
        Me.btnSellRefresh.Size = New System.Drawing.Size(84, 40)
        Me.btnSellRefresh.TabIndex = 5
        Me.btnSellRefresh.Text = "Refresh"
        Me.btnSellRefresh.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1006, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Selling Items"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 215)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1006, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Sold Items"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(273, 413)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(498, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Unsold Items"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmGetMyeBaySelling
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSellRefresh)
        Me.Controls.Add(Me.XPUnsold)
        Me.Controls.Add(Me.XPSold)
        Me.Controls.Add(Me.XPSelling)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGetMyeBaySelling"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "eBay Selling Summary"
        CType(Me.XPSelling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XPSold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XPUnsold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
