<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuyingAlert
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuyingAlert))
        Me.fpnlWatching = New System.Windows.Forms.FlowLayoutPanel
        Me.pnlWatchMain = New System.Windows.Forms.Panel
        Me.lblWatchItemEnding = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.lblBuyingItemEnding = New System.Windows.Forms.Label
        Me.pnlBuyingMain = New System.Windows.Forms.Panel
        Me.fpnlBuying = New System.Windows.Forms.FlowLayoutPanel
        Me.pnlOutbidMain = New System.Windows.Forms.Panel
        Me.fpnlOutbid = New System.Windows.Forms.FlowLayoutPanel
        Me.lblOutbidItem = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'fpnlWatching
        '
        Me.fpnlWatching.AutoScroll = True
        Me.fpnlWatching.BackColor = System.Drawing.Color.Transparent
        Me.fpnlWatching.Location = New System.Drawing.Point(25, 263)
        Me.fpnlWatching.Name = "fpnlWatching"
        Me.fpnlWatching.Size = New System.Drawing.Size(175, 237)
        Me.fpnlWatching.TabIndex = 0
        '
        'pnlWatchMain
        '
        Me.pnlWatchMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlWatchMain.Location = New System.Drawing.Point(25, 36)
        Me.pnlWatchMain.Name = "pnlWatchMain"
        Me.pnlWatchMain.Size = New System.Drawing.Size(175, 221)
        Me.pnlWatchMain.TabIndex = 6
        '
        'lblWatchItemEnding
        '
        Me.lblWatchItemEnding.BackColor = System.Drawing.Color.Transparent
        Me.lblWatchItemEnding.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWatchItemEnding.Location = New System.Drawing.Point(25, 4)
        Me.lblWatchItemEnding.Name = "lblWatchItemEnding"
        Me.lblWatchItemEnding.Size = New System.Drawing.Size(175, 29)
        Me.lblWatchItemEnding.TabIndex = 0
        Me.lblWatchItemEnding.Text = "No Watch Items"
        Me.lblWatchItemEnding.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        '
        'BackgroundWorker1
        '
        '
        'lblBuyingItemEnding
        '
        Me.lblBuyingItemEnding.BackColor = System.Drawing.Color.Transparent
        Me.lblBuyingItemEnding.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuyingItemEnding.Location = New System.Drawing.Point(248, 4)
        Me.lblBuyingItemEnding.Name = "lblBuyingItemEnding"
        Me.lblBuyingItemEnding.Size = New System.Drawing.Size(175, 29)
        Me.lblBuyingItemEnding.TabIndex = 7
        Me.lblBuyingItemEnding.Text = "No Buying Items"
        Me.lblBuyingItemEnding.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlBuyingMain
        '
        Me.pnlBuyingMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlBuyingMain.Location = New System.Drawing.Point(248, 36)
        Me.pnlBuyingMain.Name = "pnlBuyingMain"
        Me.pnlBuyingMain.Size = New System.Drawing.Size(175, 221)
        Me.pnlBuyingMain.TabIndex = 7
        '
        'fpnlBuying
        '
        Me.fpnlBuying.AutoScroll = True
        Me.fpnlBuying.BackColor = System.Drawing.Color.Transparent
        Me.fpnlBuying.Location = New System.Drawing.Point(248, 263)
        Me.fpnlBuying.Name = "fpnlBuying"
        Me.fpnlBuying.Size = New System.Drawing.Size(175, 237)
        Me.fpnlBuying.TabIndex = 8
        '
        'pnlOutbidMain
        '
        Me.pnlOutbidMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlOutbidMain.Location = New System.Drawing.Point(470, 36)
        Me.pnlOutbidMain.Name = "pnlOutbidMain"
        Me.pnlOutbidMain.Size = New System.Drawing.Size(175, 221)
        Me.pnlOutbidMain.TabIndex = 10
        '
        'fpnlOutbid
        '
        Me.fpnlOutbid.AutoScroll = True
        Me.fpnlOutbid.BackColor = System.Drawing.Color.Transparent
        Me.fpnlOutbid.Location = New System.Drawing.Point(470, 263)
        Me.fpnlOutbid.Name = "fpnlOutbid"
        Me.fpnlOutbid.Size = New System.Drawing.Size(175, 237)
        Me.fpnlOutbid.TabIndex = 12
        '
        'lblOutbidItem
        '
        Me.lblOutbidItem.BackColor = System.Drawing.Color.Transparent
        Me.lblOutbidItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutbidItem.Location = New System.Drawing.Point(470, 4)
        Me.lblOutbidItem.Name = "lblOutbidItem"
        Me.lblOutbidItem.Size = New System.Drawing.Size(175, 29)
        Me.lblOutbidItem.TabIndex = 13
        Me.lblOutbidItem.Text = "Items Outbid"
        Me.lblOutbidItem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.Close___X_24x24
        Me.Button1.Location = New System.Drawing.Point(206, 36)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 14
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.Close___X_24x24
        Me.Button2.Location = New System.Drawing.Point(432, 36)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 15
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.Close___X_24x24
        Me.Button3.Location = New System.Drawing.Point(651, 36)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 16
        Me.Button3.UseVisualStyleBackColor = True
        '
        'frmBuyingAlert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(688, 512)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblOutbidItem)
        Me.Controls.Add(Me.fpnlOutbid)
        Me.Controls.Add(Me.pnlOutbidMain)
        Me.Controls.Add(Me.lblBuyingItemEnding)
        Me.Controls.Add(Me.lblWatchItemEnding)
        Me.Controls.Add(Me.fpnlBuying)
        Me.Controls.Add(Me.pnlBuyingMain)
        Me.Controls.Add(Me.pnlWatchMain)
        Me.Controls.Add(Me.fpnlWatching)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBuyingAlert"
        Me.Text = "Buying Alert"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fpnlWatching As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlWatchMain As System.Windows.Forms.Panel
    Friend WithEvents lblWatchItemEnding As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblBuyingItemEnding As System.Windows.Forms.Label
    Friend WithEvents pnlBuyingMain As System.Windows.Forms.Panel
    Friend WithEvents fpnlBuying As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlOutbidMain As System.Windows.Forms.Panel
    Friend WithEvents fpnlOutbid As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblOutbidItem As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
