<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlStatusBuying
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.llblPay = New System.Windows.Forms.LinkLabel()
        Me.llblWaitingReceive = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.llblWaitingFeedback = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.llblCheckout = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.llblBidding = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.llblOutbid = New System.Windows.Forms.LinkLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.llblWon = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.llblDidNotWin = New System.Windows.Forms.LinkLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnRefresh = New System.Windows.Forms.Button()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(35, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "I need to pay for"
        '
        'llblPay
        '
        Me.llblPay.AutoSize = True
        Me.llblPay.Location = New System.Drawing.Point(192, 60)
        Me.llblPay.Name = "llblPay"
        Me.llblPay.Size = New System.Drawing.Size(35, 13)
        Me.llblPay.TabIndex = 2
        Me.llblPay.TabStop = True
        Me.llblPay.Text = "1 item"
        '
        'llblWaitingReceive
        '
        Me.llblWaitingReceive.AutoSize = True
        Me.llblWaitingReceive.Location = New System.Drawing.Point(192, 86)
        Me.llblWaitingReceive.Name = "llblWaitingReceive"
        Me.llblWaitingReceive.Size = New System.Drawing.Size(35, 13)
        Me.llblWaitingReceive.TabIndex = 5
        Me.llblWaitingReceive.TabStop = True
        Me.llblWaitingReceive.Text = "1 item"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(35, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "I am waiting to receive"
        '
        'llblWaitingFeedback
        '
        Me.llblWaitingFeedback.AutoSize = True
        Me.llblWaitingFeedback.Location = New System.Drawing.Point(192, 112)
        Me.llblWaitingFeedback.Name = "llblWaitingFeedback"
        Me.llblWaitingFeedback.Size = New System.Drawing.Size(34, 13)
        Me.llblWaitingFeedback.TabIndex = 8
        Me.llblWaitingFeedback.TabStop = True
        Me.llblWaitingFeedback.Text = "........."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(35, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "I need to leave feedback for "
        '
        'llblCheckout
        '
        Me.llblCheckout.AutoSize = True
        Me.llblCheckout.Location = New System.Drawing.Point(192, 33)
        Me.llblCheckout.Name = "llblCheckout"
        Me.llblCheckout.Size = New System.Drawing.Size(35, 13)
        Me.llblCheckout.TabIndex = 11
        Me.llblCheckout.TabStop = True
        Me.llblCheckout.Text = "1 item"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(35, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "I need to checkout for "
        '
        'llblBidding
        '
        Me.llblBidding.AutoSize = True
        Me.llblBidding.Location = New System.Drawing.Point(192, 146)
        Me.llblBidding.Name = "llblBidding"
        Me.llblBidding.Size = New System.Drawing.Size(35, 13)
        Me.llblBidding.TabIndex = 14
        Me.llblBidding.TabStop = True
        Me.llblBidding.Text = "1 item"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(53, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "I am bidding on"
        '
        'llblOutbid
        '
        Me.llblOutbid.AutoSize = True
        Me.llblOutbid.Location = New System.Drawing.Point(192, 172)
        Me.llblOutbid.Name = "llblOutbid"
        Me.llblOutbid.Size = New System.Drawing.Size(35, 13)
        Me.llblOutbid.TabIndex = 17
        Me.llblOutbid.TabStop = True
        Me.llblOutbid.Text = "1 item"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(53, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "I have been outbid on"
        '
        'llblWon
        '
        Me.llblWon.AutoSize = True
        Me.llblWon.Location = New System.Drawing.Point(192, 198)
        Me.llblWon.Name = "llblWon"
        Me.llblWon.Size = New System.Drawing.Size(35, 13)
        Me.llblWon.TabIndex = 20
        Me.llblWon.TabStop = True
        Me.llblWon.Text = "1 item"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(53, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "I have won"
        '
        'llblDidNotWin
        '
        Me.llblDidNotWin.AutoSize = True
        Me.llblDidNotWin.Location = New System.Drawing.Point(192, 225)
        Me.llblDidNotWin.Name = "llblDidNotWin"
        Me.llblDidNotWin.Size = New System.Drawing.Size(35, 13)
        Me.llblDidNotWin.TabIndex = 23
        Me.llblDidNotWin.TabStop = True
        Me.llblDidNotWin.Text = "1 item"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(53, 225)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "I did not win"
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.delete2
        Me.PictureBox8.Location = New System.Drawing.Point(23, 220)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox8.TabIndex = 21
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.shoppingcart_full
        Me.PictureBox7.Location = New System.Drawing.Point(23, 193)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7.TabIndex = 18
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.cashier
        Me.PictureBox6.Location = New System.Drawing.Point(23, 167)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6.TabIndex = 15
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.auction_hammer
        Me.PictureBox5.Location = New System.Drawing.Point(23, 141)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5.TabIndex = 12
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.iconCkoutBlue_20x20
        Me.PictureBox4.Location = New System.Drawing.Point(9, 28)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox4.TabIndex = 9
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.iconFdbkBlu_20x20
        Me.PictureBox3.Location = New System.Drawing.Point(9, 107)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.iconShipBlue_20x20
        Me.PictureBox2.Location = New System.Drawing.Point(9, 81)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.iconPaidBlue_20x20
        Me.PictureBox1.Location = New System.Drawing.Point(9, 55)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(244, 108)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(55, 24)
        Me.btnRefresh.TabIndex = 24
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        Me.btnRefresh.Visible = False
        '
        'ctlStatusBuying
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.llblDidNotWin)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.llblWon)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.llblOutbid)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.llblBidding)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.llblCheckout)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.llblWaitingFeedback)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.llblWaitingReceive)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.llblPay)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.Name = "ctlStatusBuying"
        Me.Size = New System.Drawing.Size(318, 253)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents llblPay As System.Windows.Forms.LinkLabel
    Friend WithEvents llblWaitingReceive As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents llblWaitingFeedback As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents llblCheckout As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents llblBidding As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents llblOutbid As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents llblWon As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents llblDidNotWin As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button

End Class
