<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlProStatusSelling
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.llblWaitingPayment = New System.Windows.Forms.LinkLabel()
        Me.llblNeedToPost = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.llblFeedbackRequired = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.llblWaitingCheckout = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.llblSelling = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.llblSold = New System.Windows.Forms.LinkLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.llblUnsold = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.llblBuyerRequestsTotal = New System.Windows.Forms.LinkLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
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
        Me.Label1.Location = New System.Drawing.Point(35, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "I am waiting for payment for "
        '
        'llblWaitingPayment
        '
        Me.llblWaitingPayment.AutoSize = True
        Me.llblWaitingPayment.Location = New System.Drawing.Point(200, 65)
        Me.llblWaitingPayment.Name = "llblWaitingPayment"
        Me.llblWaitingPayment.Size = New System.Drawing.Size(35, 13)
        Me.llblWaitingPayment.TabIndex = 2
        Me.llblWaitingPayment.TabStop = True
        Me.llblWaitingPayment.Text = "1 item"
        '
        'llblNeedToPost
        '
        Me.llblNeedToPost.AutoSize = True
        Me.llblNeedToPost.Location = New System.Drawing.Point(200, 91)
        Me.llblNeedToPost.Name = "llblNeedToPost"
        Me.llblNeedToPost.Size = New System.Drawing.Size(35, 13)
        Me.llblNeedToPost.TabIndex = 5
        Me.llblNeedToPost.TabStop = True
        Me.llblNeedToPost.Text = "1 item"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(35, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "I need to post"
        '
        'llblFeedbackRequired
        '
        Me.llblFeedbackRequired.AutoSize = True
        Me.llblFeedbackRequired.Location = New System.Drawing.Point(200, 117)
        Me.llblFeedbackRequired.Name = "llblFeedbackRequired"
        Me.llblFeedbackRequired.Size = New System.Drawing.Size(25, 13)
        Me.llblFeedbackRequired.TabIndex = 8
        Me.llblFeedbackRequired.TabStop = True
        Me.llblFeedbackRequired.Text = "......"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(35, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "I need to leave feedback for "
        '
        'llblWaitingCheckout
        '
        Me.llblWaitingCheckout.AutoSize = True
        Me.llblWaitingCheckout.Location = New System.Drawing.Point(200, 13)
        Me.llblWaitingCheckout.Name = "llblWaitingCheckout"
        Me.llblWaitingCheckout.Size = New System.Drawing.Size(35, 13)
        Me.llblWaitingCheckout.TabIndex = 11
        Me.llblWaitingCheckout.TabStop = True
        Me.llblWaitingCheckout.Text = "1 item"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(35, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "I am waiting for checkout for "
        '
        'llblSelling
        '
        Me.llblSelling.AutoSize = True
        Me.llblSelling.Location = New System.Drawing.Point(450, 13)
        Me.llblSelling.Name = "llblSelling"
        Me.llblSelling.Size = New System.Drawing.Size(35, 13)
        Me.llblSelling.TabIndex = 14
        Me.llblSelling.TabStop = True
        Me.llblSelling.Text = "1 item"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(350, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "I am selling"
        '
        'llblSold
        '
        Me.llblSold.AutoSize = True
        Me.llblSold.Location = New System.Drawing.Point(450, 39)
        Me.llblSold.Name = "llblSold"
        Me.llblSold.Size = New System.Drawing.Size(35, 13)
        Me.llblSold.TabIndex = 17
        Me.llblSold.TabStop = True
        Me.llblSold.Text = "1 item"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(350, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "I have sold"
        '
        'llblUnsold
        '
        Me.llblUnsold.AutoSize = True
        Me.llblUnsold.Location = New System.Drawing.Point(450, 65)
        Me.llblUnsold.Name = "llblUnsold"
        Me.llblUnsold.Size = New System.Drawing.Size(35, 13)
        Me.llblUnsold.TabIndex = 20
        Me.llblUnsold.TabStop = True
        Me.llblUnsold.Text = "1 item"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(350, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "I have unsold"
        '
        'llblBuyerRequestsTotal
        '
        Me.llblBuyerRequestsTotal.AutoSize = True
        Me.llblBuyerRequestsTotal.Location = New System.Drawing.Point(200, 39)
        Me.llblBuyerRequestsTotal.Name = "llblBuyerRequestsTotal"
        Me.llblBuyerRequestsTotal.Size = New System.Drawing.Size(35, 13)
        Me.llblBuyerRequestsTotal.TabIndex = 23
        Me.llblBuyerRequestsTotal.TabStop = True
        Me.llblBuyerRequestsTotal.Text = "1 item"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(35, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Buyer Requests Total for"
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.iconCkoutReqTotal_20x20
        Me.PictureBox8.Location = New System.Drawing.Point(9, 34)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox8.TabIndex = 21
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.recycle
        Me.PictureBox7.Location = New System.Drawing.Point(320, 58)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7.TabIndex = 18
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.cashier
        Me.PictureBox6.Location = New System.Drawing.Point(320, 32)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6.TabIndex = 15
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.auction_hammer
        Me.PictureBox5.Location = New System.Drawing.Point(320, 6)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5.TabIndex = 12
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.iconCkoutBlue_20x20
        Me.PictureBox4.Location = New System.Drawing.Point(9, 8)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox4.TabIndex = 9
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.iconFdbkBlu_20x20
        Me.PictureBox3.Location = New System.Drawing.Point(9, 112)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.iconShipBlue_20x20
        Me.PictureBox2.Location = New System.Drawing.Point(9, 86)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.iconPaidBlue_20x20
        Me.PictureBox1.Location = New System.Drawing.Point(9, 60)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ctlProStatusSelling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.llblBuyerRequestsTotal)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.llblUnsold)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.llblSold)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.llblSelling)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.llblWaitingCheckout)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.llblFeedbackRequired)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.llblNeedToPost)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.llblWaitingPayment)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.Name = "ctlProStatusSelling"
        Me.Size = New System.Drawing.Size(630, 150)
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
    Friend WithEvents llblWaitingPayment As System.Windows.Forms.LinkLabel
    Friend WithEvents llblNeedToPost As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents llblFeedbackRequired As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents llblWaitingCheckout As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents llblSelling As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents llblSold As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents llblUnsold As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents llblBuyerRequestsTotal As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox

End Class
