<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuyingAlerts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuyingAlerts))
        Me.pnlWatchMain = New System.Windows.Forms.Panel
        Me.fpnlWatching = New System.Windows.Forms.FlowLayoutPanel
        Me.fpnlOutbid = New System.Windows.Forms.FlowLayoutPanel
        Me.pnlOutbidMain = New System.Windows.Forms.Panel
        Me.fpnlBuying = New System.Windows.Forms.FlowLayoutPanel
        Me.pnlBuyingMain = New System.Windows.Forms.Panel
        Me.lblWatchItems = New System.Windows.Forms.Label
        Me.lblBiddingItems = New System.Windows.Forms.Label
        Me.lblOutbidItems = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'pnlWatchMain
        '
        Me.pnlWatchMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlWatchMain.Location = New System.Drawing.Point(12, 34)
        Me.pnlWatchMain.Name = "pnlWatchMain"
        Me.pnlWatchMain.Size = New System.Drawing.Size(175, 221)
        Me.pnlWatchMain.TabIndex = 8
        '
        'fpnlWatching
        '
        Me.fpnlWatching.AutoScroll = True
        Me.fpnlWatching.BackColor = System.Drawing.Color.Transparent
        Me.fpnlWatching.Location = New System.Drawing.Point(12, 261)
        Me.fpnlWatching.Name = "fpnlWatching"
        Me.fpnlWatching.Size = New System.Drawing.Size(175, 237)
        Me.fpnlWatching.TabIndex = 7
        '
        'fpnlOutbid
        '
        Me.fpnlOutbid.AutoScroll = True
        Me.fpnlOutbid.BackColor = System.Drawing.Color.Transparent
        Me.fpnlOutbid.Location = New System.Drawing.Point(456, 261)
        Me.fpnlOutbid.Name = "fpnlOutbid"
        Me.fpnlOutbid.Size = New System.Drawing.Size(175, 237)
        Me.fpnlOutbid.TabIndex = 16
        '
        'pnlOutbidMain
        '
        Me.pnlOutbidMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlOutbidMain.Location = New System.Drawing.Point(456, 34)
        Me.pnlOutbidMain.Name = "pnlOutbidMain"
        Me.pnlOutbidMain.Size = New System.Drawing.Size(175, 221)
        Me.pnlOutbidMain.TabIndex = 15
        '
        'fpnlBuying
        '
        Me.fpnlBuying.AutoScroll = True
        Me.fpnlBuying.BackColor = System.Drawing.Color.Transparent
        Me.fpnlBuying.Location = New System.Drawing.Point(234, 261)
        Me.fpnlBuying.Name = "fpnlBuying"
        Me.fpnlBuying.Size = New System.Drawing.Size(175, 237)
        Me.fpnlBuying.TabIndex = 14
        '
        'pnlBuyingMain
        '
        Me.pnlBuyingMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlBuyingMain.Location = New System.Drawing.Point(234, 34)
        Me.pnlBuyingMain.Name = "pnlBuyingMain"
        Me.pnlBuyingMain.Size = New System.Drawing.Size(175, 221)
        Me.pnlBuyingMain.TabIndex = 13
        '
        'lblWatchItems
        '
        Me.lblWatchItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWatchItems.ForeColor = System.Drawing.Color.White
        Me.lblWatchItems.Location = New System.Drawing.Point(12, 6)
        Me.lblWatchItems.Name = "lblWatchItems"
        Me.lblWatchItems.Size = New System.Drawing.Size(175, 25)
        Me.lblWatchItems.TabIndex = 17
        Me.lblWatchItems.Text = "Watch Items"
        Me.lblWatchItems.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblBiddingItems
        '
        Me.lblBiddingItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBiddingItems.ForeColor = System.Drawing.Color.White
        Me.lblBiddingItems.Location = New System.Drawing.Point(234, 6)
        Me.lblBiddingItems.Name = "lblBiddingItems"
        Me.lblBiddingItems.Size = New System.Drawing.Size(175, 25)
        Me.lblBiddingItems.TabIndex = 18
        Me.lblBiddingItems.Text = "Bidding Items"
        Me.lblBiddingItems.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOutbidItems
        '
        Me.lblOutbidItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutbidItems.ForeColor = System.Drawing.Color.White
        Me.lblOutbidItems.Location = New System.Drawing.Point(456, 6)
        Me.lblOutbidItems.Name = "lblOutbidItems"
        Me.lblOutbidItems.Size = New System.Drawing.Size(175, 25)
        Me.lblOutbidItems.TabIndex = 19
        Me.lblOutbidItems.Text = "Outbid Items"
        Me.lblOutbidItems.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmBuyingAlerts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkBlue
        Me.ClientSize = New System.Drawing.Size(647, 510)
        Me.Controls.Add(Me.lblOutbidItems)
        Me.Controls.Add(Me.lblBiddingItems)
        Me.Controls.Add(Me.lblWatchItems)
        Me.Controls.Add(Me.fpnlOutbid)
        Me.Controls.Add(Me.pnlOutbidMain)
        Me.Controls.Add(Me.fpnlBuying)
        Me.Controls.Add(Me.pnlBuyingMain)
        Me.Controls.Add(Me.pnlWatchMain)
        Me.Controls.Add(Me.fpnlWatching)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBuyingAlerts"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Buying Alerts"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlWatchMain As System.Windows.Forms.Panel
    Friend WithEvents fpnlWatching As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents fpnlOutbid As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlOutbidMain As System.Windows.Forms.Panel
    Friend WithEvents fpnlBuying As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlBuyingMain As System.Windows.Forms.Panel
    Friend WithEvents lblWatchItems As System.Windows.Forms.Label
    Friend WithEvents lblBiddingItems As System.Windows.Forms.Label
    Friend WithEvents lblOutbidItems As System.Windows.Forms.Label
End Class
