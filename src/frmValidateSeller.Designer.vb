<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmValidateSeller
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents TableModel2 As XPTable.Models.TableModel
    Friend WithEvents ColumnModel2 As XPTable.Models.ColumnModel
    Friend WithEvents XPFdbk As XPTable.Models.Table
    Friend WithEvents XPSold As XPTable.Models.Table
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.XPFdbk = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.XPSold = New XPTable.Models.Table
        Me.ColumnModel2 = New XPTable.Models.ColumnModel
        Me.TableModel2 = New XPTable.Models.TableModel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.XPFdbk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.XPSold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.XPFdbk)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(482, 348)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Feedback"
        '
        'XPFdbk
        '
        Me.XPFdbk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPFdbk.ColumnModel = Me.ColumnModel1
        Me.XPFdbk.Location = New System.Drawing.Point(20, 46)
        Me.XPFdbk.Name = "XPFdbk"
        Me.XPFdbk.Size = New System.Drawing.Size(440, 278)
        Me.XPFdbk.TabIndex = 0
        Me.XPFdbk.TableModel = Me.TableModel1
        Me.XPFdbk.Text = "Table1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.XPSold)
        Me.GroupBox2.Location = New System.Drawing.Point(500, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(482, 348)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Items Previously Sold"
        '
        'XPSold
        '
        Me.XPSold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPSold.ColumnModel = Me.ColumnModel2
        Me.XPSold.Location = New System.Drawing.Point(20, 46)
        Me.XPSold.Name = "XPSold"
        Me.XPSold.Size = New System.Drawing.Size(440, 278)
        Me.XPSold.TabIndex = 0
        Me.XPSold.TableModel = Me.TableModel2
        Me.XPSold.Text = "Table1"
        '
        'Timer1
        '
        '
        'frmValidateSeller
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(996, 454)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmValidateSeller"
        Me.Text = "frmValidateSeller"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.XPFdbk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.XPSold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
