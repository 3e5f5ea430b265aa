<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSoldItems
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents LabelSelect1 As DalriRa.LabelSelect
    Friend WithEvents ThreadRunning As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtLastCall As System.Windows.Forms.Label
    Friend WithEvents chkShowShipped As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowUnpaid As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemoved As System.Windows.Forms.CheckBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnPrintLabels As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSoldItems))
        Me.Label1 = New System.Windows.Forms.Label
        Me.ThreadRunning = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtLastCall = New System.Windows.Forms.Label
        Me.chkShowShipped = New System.Windows.Forms.CheckBox
        Me.chkShowUnpaid = New System.Windows.Forms.CheckBox
        Me.chkRemoved = New System.Windows.Forms.CheckBox
        Me.btnPrintLabels = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.LabelSelect1 = New DalriRa.LabelSelect
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(816, 32)
        Me.Label1.TabIndex = 90
        Me.Label1.Text = "Sold Items"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ThreadRunning
        '
        Me.ThreadRunning.Location = New System.Drawing.Point(54, 370)
        Me.ThreadRunning.Name = "ThreadRunning"
        Me.ThreadRunning.Size = New System.Drawing.Size(82, 18)
        Me.ThreadRunning.TabIndex = 102
        Me.ThreadRunning.Text = "Label10"
        Me.ThreadRunning.Visible = False
        '
        'Timer1
        '
        '
        'txtLastCall
        '
        Me.txtLastCall.Location = New System.Drawing.Point(50, 326)
        Me.txtLastCall.Name = "txtLastCall"
        Me.txtLastCall.Size = New System.Drawing.Size(84, 26)
        Me.txtLastCall.TabIndex = 103
        Me.txtLastCall.Text = "Label10"
        Me.txtLastCall.Visible = False
        '
        'chkShowShipped
        '
        Me.chkShowShipped.Location = New System.Drawing.Point(553, 316)
        Me.chkShowShipped.Name = "chkShowShipped"
        Me.chkShowShipped.Size = New System.Drawing.Size(168, 16)
        Me.chkShowShipped.TabIndex = 104
        Me.chkShowShipped.Text = "Show Shipped Items"
        '
        'chkShowUnpaid
        '
        Me.chkShowUnpaid.Location = New System.Drawing.Point(553, 338)
        Me.chkShowUnpaid.Name = "chkShowUnpaid"
        Me.chkShowUnpaid.Size = New System.Drawing.Size(168, 16)
        Me.chkShowUnpaid.TabIndex = 123
        Me.chkShowUnpaid.Text = "Show Unpaid Items"
        '
        'chkRemoved
        '
        Me.chkRemoved.Location = New System.Drawing.Point(553, 360)
        Me.chkRemoved.Name = "chkRemoved"
        Me.chkRemoved.Size = New System.Drawing.Size(168, 16)
        Me.chkRemoved.TabIndex = 124
        Me.chkRemoved.Text = "Show Archived Items"
        '
        'btnPrintLabels
        '
        Me.btnPrintLabels.Image = My.Resources.Resources.printer
        Me.btnPrintLabels.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPrintLabels.Location = New System.Drawing.Point(372, 374)
        Me.btnPrintLabels.Name = "btnPrintLabels"
        Me.btnPrintLabels.Size = New System.Drawing.Size(73, 52)
        Me.btnPrintLabels.TabIndex = 126
        Me.btnPrintLabels.Text = "Print Labels"
        Me.btnPrintLabels.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPrintLabels.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = My.Resources.Resources.refresh
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(746, 386)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(82, 40)
        Me.btnRefresh.TabIndex = 125
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'XPTable
        '
        Me.XPTable.AlternatingRowColor = System.Drawing.Color.LightCyan
        Me.XPTable.BackColor = System.Drawing.Color.Azure
        Me.XPTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPTable.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPTable.Location = New System.Drawing.Point(12, 66)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(816, 244)
        Me.XPTable.TabIndex = 0
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'TableModel1
        '
        Me.TableModel1.RowHeight = 30
        '
        'LabelSelect1
        '
        Me.LabelSelect1.BackColor = System.Drawing.Color.Transparent
        Me.LabelSelect1.Location = New System.Drawing.Point(304, 136)
        Me.LabelSelect1.Name = "LabelSelect1"
        Me.LabelSelect1.Size = New System.Drawing.Size(226, 312)
        Me.LabelSelect1.TabIndex = 101
        Me.LabelSelect1.Visible = False
        Me.LabelSelect1.xlabels = 0
        Me.LabelSelect1.ylabels = 0
        '
        'frmSoldItems
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(852, 466)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.chkRemoved)
        Me.Controls.Add(Me.chkShowUnpaid)
        Me.Controls.Add(Me.LabelSelect1)
        Me.Controls.Add(Me.chkShowShipped)
        Me.Controls.Add(Me.txtLastCall)
        Me.Controls.Add(Me.ThreadRunning)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.XPTable)
        Me.Controls.Add(Me.btnPrintLabels)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSoldItems"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sold Items and Print Labels"
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
