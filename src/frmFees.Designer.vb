Partial Class frmFees
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAccept As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents htmlMessage As Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
    Friend WithEvents txtTotalFee As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataSourceColumnBinder1 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTotalFee = New System.Windows.Forms.Label
        Me.btnAccept = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.htmlMessage = New Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XPTable
        '
        Me.XPTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = DataSourceColumnBinder1
        Me.XPTable.Location = New System.Drawing.Point(12, 16)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.NoItemsText = "There are no listing fees"
        Me.XPTable.Size = New System.Drawing.Size(423, 171)
        Me.XPTable.TabIndex = 0
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(112, 190)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Total Fees : "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalFee
        '
        Me.txtTotalFee.BackColor = System.Drawing.Color.Transparent
        Me.txtTotalFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalFee.Location = New System.Drawing.Point(218, 190)
        Me.txtTotalFee.Name = "txtTotalFee"
        Me.txtTotalFee.Size = New System.Drawing.Size(98, 24)
        Me.txtTotalFee.TabIndex = 3
        Me.txtTotalFee.Text = "0"
        Me.txtTotalFee.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAccept
        '
        Me.btnAccept.Location = New System.Drawing.Point(334, 400)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(84, 44)
        Me.btnAccept.TabIndex = 5
        Me.btnAccept.Text = "Accept"
        Me.btnAccept.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(28, 396)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 44)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(334, 400)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(84, 44)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'htmlMessage
        '
        Me.htmlMessage.InnerText = Nothing
        Me.htmlMessage.Location = New System.Drawing.Point(12, 217)
        Me.htmlMessage.Name = "htmlMessage"
        Me.htmlMessage.Size = New System.Drawing.Size(423, 164)
        Me.htmlMessage.TabIndex = 8
        '
        'frmFees
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(447, 452)
        Me.Controls.Add(Me.htmlMessage)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAccept)
        Me.Controls.Add(Me.txtTotalFee)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.XPTable)
        Me.Name = "frmFees"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "eBay Listing Fees"
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
