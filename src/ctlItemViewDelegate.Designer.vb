<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlItemViewDelegate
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
        Me.lblPrice = New System.Windows.Forms.Label
        Me.lblBids = New System.Windows.Forms.Label
        Me.lblTimeLeft = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.xxx_Shadow = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnAddItem = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblShipping = New System.Windows.Forms.Label
        Me.btnRemoveItem = New System.Windows.Forms.PictureBox
        Me.lblBinPrice = New System.Windows.Forms.Label
        Me.picBIN = New System.Windows.Forms.PictureBox
        Me.lblRelisted = New System.Windows.Forms.LinkLabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.picWatched = New System.Windows.Forms.PictureBox
        Me.picBox = New System.Windows.Forms.PictureBox
        Me.Panel2.SuspendLayout()
        CType(Me.btnAddItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRemoveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.picWatched, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPrice
        '
        Me.lblPrice.AutoSize = True
        Me.lblPrice.Location = New System.Drawing.Point(65, 158)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(39, 13)
        Me.lblPrice.TabIndex = 4
        Me.lblPrice.Text = "Label1"
        Me.lblPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBids
        '
        Me.lblBids.AutoSize = True
        Me.lblBids.Location = New System.Drawing.Point(3, 158)
        Me.lblBids.Name = "lblBids"
        Me.lblBids.Size = New System.Drawing.Size(39, 13)
        Me.lblBids.TabIndex = 3
        Me.lblBids.Text = "Label1"
        '
        'lblTimeLeft
        '
        Me.lblTimeLeft.AutoSize = True
        Me.lblTimeLeft.Location = New System.Drawing.Point(3, 194)
        Me.lblTimeLeft.Name = "lblTimeLeft"
        Me.lblTimeLeft.Size = New System.Drawing.Size(0, 13)
        Me.lblTimeLeft.TabIndex = 2
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(0, 96)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(132, 41)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Label1f dfdffdf d df dfdfdf df"
        '
        'xxx_Shadow
        '
        Me.xxx_Shadow.BackColor = System.Drawing.Color.LightGray
        Me.xxx_Shadow.Location = New System.Drawing.Point(10, 7)
        Me.xxx_Shadow.Name = "xxx_Shadow"
        Me.xxx_Shadow.Size = New System.Drawing.Size(139, 218)
        Me.xxx_Shadow.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnAddItem)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lblShipping)
        Me.Panel2.Controls.Add(Me.btnRemoveItem)
        Me.Panel2.Controls.Add(Me.lblBinPrice)
        Me.Panel2.Controls.Add(Me.picBIN)
        Me.Panel2.Controls.Add(Me.lblRelisted)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.lblTitle)
        Me.Panel2.Controls.Add(Me.lblPrice)
        Me.Panel2.Controls.Add(Me.lblTimeLeft)
        Me.Panel2.Controls.Add(Me.lblBids)
        Me.Panel2.Location = New System.Drawing.Point(3, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(135, 215)
        Me.Panel2.TabIndex = 6
        '
        'btnAddItem
        '
        Me.btnAddItem.Image = My.Resources.Resources.AddToWatchList_16x16
        Me.btnAddItem.Location = New System.Drawing.Point(88, 194)
        Me.btnAddItem.Name = "btnAddItem"
        Me.btnAddItem.Size = New System.Drawing.Size(20, 20)
        Me.btnAddItem.TabIndex = 12
        Me.btnAddItem.TabStop = False
        Me.btnAddItem.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 171)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Shipping : "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblShipping
        '
        Me.lblShipping.AutoSize = True
        Me.lblShipping.Location = New System.Drawing.Point(65, 171)
        Me.lblShipping.Name = "lblShipping"
        Me.lblShipping.Size = New System.Drawing.Size(39, 13)
        Me.lblShipping.TabIndex = 10
        Me.lblShipping.Text = "Label1"
        Me.lblShipping.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnRemoveItem
        '
        Me.btnRemoveItem.Image = My.Resources.Resources.Close___Red_X_16x16
        Me.btnRemoveItem.Location = New System.Drawing.Point(114, 194)
        Me.btnRemoveItem.Name = "btnRemoveItem"
        Me.btnRemoveItem.Size = New System.Drawing.Size(20, 20)
        Me.btnRemoveItem.TabIndex = 9
        Me.btnRemoveItem.TabStop = False
        '
        'lblBinPrice
        '
        Me.lblBinPrice.AutoSize = True
        Me.lblBinPrice.Location = New System.Drawing.Point(65, 142)
        Me.lblBinPrice.Name = "lblBinPrice"
        Me.lblBinPrice.Size = New System.Drawing.Size(39, 13)
        Me.lblBinPrice.TabIndex = 8
        Me.lblBinPrice.Text = "Label1"
        Me.lblBinPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblBinPrice.Visible = False
        '
        'picBIN
        '
        Me.picBIN.Image = My.Resources.Resources.bin_15x54
        Me.picBIN.Location = New System.Drawing.Point(3, 142)
        Me.picBIN.Name = "picBIN"
        Me.picBIN.Size = New System.Drawing.Size(56, 16)
        Me.picBIN.TabIndex = 7
        Me.picBIN.TabStop = False
        '
        'lblRelisted
        '
        Me.lblRelisted.AutoSize = True
        Me.lblRelisted.Location = New System.Drawing.Point(3, 200)
        Me.lblRelisted.Name = "lblRelisted"
        Me.lblRelisted.Size = New System.Drawing.Size(45, 13)
        Me.lblRelisted.TabIndex = 6
        Me.lblRelisted.TabStop = True
        Me.lblRelisted.Text = "Relisted"
        Me.lblRelisted.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.picWatched)
        Me.Panel3.Controls.Add(Me.picBox)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(133, 93)
        Me.Panel3.TabIndex = 5
        '
        'picWatched
        '
        Me.picWatched.Image = My.Resources.Resources.AddToWatchList_32x32
        Me.picWatched.Location = New System.Drawing.Point(102, -1)
        Me.picWatched.Name = "picWatched"
        Me.picWatched.Size = New System.Drawing.Size(32, 32)
        Me.picWatched.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picWatched.TabIndex = 13
        Me.picWatched.TabStop = False
        Me.picWatched.Visible = False
        '
        'picBox
        '
        Me.picBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picBox.Location = New System.Drawing.Point(0, 0)
        Me.picBox.Name = "picBox"
        Me.picBox.Size = New System.Drawing.Size(133, 93)
        Me.picBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picBox.TabIndex = 0
        Me.picBox.TabStop = False
        '
        'ctlItemView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.xxx_Shadow)
        Me.Name = "ctlItemView"
        Me.Size = New System.Drawing.Size(152, 228)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.btnAddItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRemoveItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.picWatched, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents lblBids As System.Windows.Forms.Label
    Friend WithEvents lblTimeLeft As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents picBox As System.Windows.Forms.PictureBox
    Friend WithEvents xxx_Shadow As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblRelisted As System.Windows.Forms.LinkLabel
    Friend WithEvents picBIN As System.Windows.Forms.PictureBox
    Friend WithEvents lblBinPrice As System.Windows.Forms.Label
    Friend WithEvents btnRemoveItem As System.Windows.Forms.PictureBox
    Friend WithEvents lblShipping As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAddItem As System.Windows.Forms.PictureBox
    Friend WithEvents picWatched As System.Windows.Forms.PictureBox

End Class
