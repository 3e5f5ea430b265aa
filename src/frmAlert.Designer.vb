<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlert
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

    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    Friend WithEvents Button1 As System.Windows.Forms.Button

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblQuestions As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblSoldItems As System.Windows.Forms.Label
    Friend WithEvents lblBids As System.Windows.Forms.Label
    Friend WithEvents lblPaidItems As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblSoldAwaitingShipping As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlert))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblQuestions = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblSoldItems = New System.Windows.Forms.Label
        Me.lblBids = New System.Windows.Forms.Label
        Me.lblPaidItems = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblSoldAwaitingShipping = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(226, 178)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 24)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Hide"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "New Questions"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQuestions
        '
        Me.lblQuestions.Location = New System.Drawing.Point(132, 18)
        Me.lblQuestions.Name = "lblQuestions"
        Me.lblQuestions.Size = New System.Drawing.Size(42, 20)
        Me.lblQuestions.TabIndex = 2
        Me.lblQuestions.Text = "0"
        Me.lblQuestions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "New Sold Items"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "New Bids"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSoldItems
        '
        Me.lblSoldItems.Location = New System.Drawing.Point(132, 82)
        Me.lblSoldItems.Name = "lblSoldItems"
        Me.lblSoldItems.Size = New System.Drawing.Size(42, 20)
        Me.lblSoldItems.TabIndex = 5
        Me.lblSoldItems.Text = "0"
        Me.lblSoldItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBids
        '
        Me.lblBids.Location = New System.Drawing.Point(132, 50)
        Me.lblBids.Name = "lblBids"
        Me.lblBids.Size = New System.Drawing.Size(42, 20)
        Me.lblBids.TabIndex = 6
        Me.lblBids.Text = "0"
        Me.lblBids.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPaidItems
        '
        Me.lblPaidItems.Location = New System.Drawing.Point(132, 112)
        Me.lblPaidItems.Name = "lblPaidItems"
        Me.lblPaidItems.Size = New System.Drawing.Size(42, 20)
        Me.lblPaidItems.TabIndex = 8
        Me.lblPaidItems.Text = "0"
        Me.lblPaidItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 20)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "New Paid Items"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSoldAwaitingShipping
        '
        Me.lblSoldAwaitingShipping.Location = New System.Drawing.Point(168, 158)
        Me.lblSoldAwaitingShipping.Name = "lblSoldAwaitingShipping"
        Me.lblSoldAwaitingShipping.Size = New System.Drawing.Size(42, 20)
        Me.lblSoldAwaitingShipping.TabIndex = 10
        Me.lblSoldAwaitingShipping.Text = "0"
        Me.lblSoldAwaitingShipping.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Total Sold Awaiting Shipping"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAlert
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightGreen
        Me.ClientSize = New System.Drawing.Size(292, 213)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSoldAwaitingShipping)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblPaidItems)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblBids)
        Me.Controls.Add(Me.lblSoldItems)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblQuestions)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAlert"
        Me.Text = "DalriRa Alerts"
        Me.ResumeLayout(False)

    End Sub
End Class
