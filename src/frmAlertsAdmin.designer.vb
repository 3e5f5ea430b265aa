<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlertsAdmin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlertsAdmin))
        Me.lblWatchingAlert1 = New System.Windows.Forms.Label
        Me.cboWatchingAlert1 = New System.Windows.Forms.ComboBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.cboWatchingSound1 = New System.Windows.Forms.ComboBox
        Me.cboWatchingSound2 = New System.Windows.Forms.ComboBox
        Me.lblWatchingAlert2 = New System.Windows.Forms.Label
        Me.cboWatchingSound3 = New System.Windows.Forms.ComboBox
        Me.lblWatchingAlert3 = New System.Windows.Forms.Label
        Me.cboWatchingAlert2 = New System.Windows.Forms.ComboBox
        Me.cboWatchingAlert3 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnPlayWatch1 = New System.Windows.Forms.Button
        Me.btnPlayWatch2 = New System.Windows.Forms.Button
        Me.btnPlayWatch3 = New System.Windows.Forms.Button
        Me.btnPlayBuying3 = New System.Windows.Forms.Button
        Me.btnPlayBuying2 = New System.Windows.Forms.Button
        Me.btnPlayBuying1 = New System.Windows.Forms.Button
        Me.cboBuyingAlert3 = New System.Windows.Forms.ComboBox
        Me.cboBuyingAlert2 = New System.Windows.Forms.ComboBox
        Me.cboBuyingSound3 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboBuyingSound2 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboBuyingSound1 = New System.Windows.Forms.ComboBox
        Me.cboBuyingAlert1 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnPlayOutbid = New System.Windows.Forms.Button
        Me.cboOutbidAlert = New System.Windows.Forms.ComboBox
        Me.cboOutbidSound = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblWatchingAlert1
        '
        Me.lblWatchingAlert1.Location = New System.Drawing.Point(45, 47)
        Me.lblWatchingAlert1.Name = "lblWatchingAlert1"
        Me.lblWatchingAlert1.Size = New System.Drawing.Size(98, 30)
        Me.lblWatchingAlert1.TabIndex = 0
        Me.lblWatchingAlert1.Text = "Watching Alert 1 (Closest to end)"
        Me.lblWatchingAlert1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboWatchingAlert1
        '
        Me.cboWatchingAlert1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWatchingAlert1.FormattingEnabled = True
        Me.cboWatchingAlert1.Items.AddRange(New Object() {"1", "2", "5", "10", "15", "20", "30", "60", "120"})
        Me.cboWatchingAlert1.Location = New System.Drawing.Point(166, 53)
        Me.cboWatchingAlert1.Name = "cboWatchingAlert1"
        Me.cboWatchingAlert1.Size = New System.Drawing.Size(52, 21)
        Me.cboWatchingAlert1.TabIndex = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cboWatchingSound1
        '
        Me.cboWatchingSound1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWatchingSound1.FormattingEnabled = True
        Me.cboWatchingSound1.Location = New System.Drawing.Point(234, 53)
        Me.cboWatchingSound1.Name = "cboWatchingSound1"
        Me.cboWatchingSound1.Size = New System.Drawing.Size(157, 21)
        Me.cboWatchingSound1.TabIndex = 4
        '
        'cboWatchingSound2
        '
        Me.cboWatchingSound2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWatchingSound2.FormattingEnabled = True
        Me.cboWatchingSound2.Location = New System.Drawing.Point(234, 93)
        Me.cboWatchingSound2.Name = "cboWatchingSound2"
        Me.cboWatchingSound2.Size = New System.Drawing.Size(157, 21)
        Me.cboWatchingSound2.TabIndex = 7
        '
        'lblWatchingAlert2
        '
        Me.lblWatchingAlert2.Location = New System.Drawing.Point(29, 96)
        Me.lblWatchingAlert2.Name = "lblWatchingAlert2"
        Me.lblWatchingAlert2.Size = New System.Drawing.Size(114, 23)
        Me.lblWatchingAlert2.TabIndex = 5
        Me.lblWatchingAlert2.Text = "Watching Alert 2"
        Me.lblWatchingAlert2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboWatchingSound3
        '
        Me.cboWatchingSound3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWatchingSound3.FormattingEnabled = True
        Me.cboWatchingSound3.Location = New System.Drawing.Point(234, 133)
        Me.cboWatchingSound3.Name = "cboWatchingSound3"
        Me.cboWatchingSound3.Size = New System.Drawing.Size(157, 21)
        Me.cboWatchingSound3.TabIndex = 10
        '
        'lblWatchingAlert3
        '
        Me.lblWatchingAlert3.Location = New System.Drawing.Point(29, 136)
        Me.lblWatchingAlert3.Name = "lblWatchingAlert3"
        Me.lblWatchingAlert3.Size = New System.Drawing.Size(114, 23)
        Me.lblWatchingAlert3.TabIndex = 8
        Me.lblWatchingAlert3.Text = "Watching Alert 3"
        Me.lblWatchingAlert3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboWatchingAlert2
        '
        Me.cboWatchingAlert2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWatchingAlert2.FormattingEnabled = True
        Me.cboWatchingAlert2.Items.AddRange(New Object() {"1", "2", "5", "10", "15", "20", "30", "60", "120"})
        Me.cboWatchingAlert2.Location = New System.Drawing.Point(166, 93)
        Me.cboWatchingAlert2.Name = "cboWatchingAlert2"
        Me.cboWatchingAlert2.Size = New System.Drawing.Size(52, 21)
        Me.cboWatchingAlert2.TabIndex = 11
        '
        'cboWatchingAlert3
        '
        Me.cboWatchingAlert3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWatchingAlert3.FormattingEnabled = True
        Me.cboWatchingAlert3.Items.AddRange(New Object() {"1", "2", "5", "10", "15", "20", "30", "60", "120"})
        Me.cboWatchingAlert3.Location = New System.Drawing.Point(166, 133)
        Me.cboWatchingAlert3.Name = "cboWatchingAlert3"
        Me.cboWatchingAlert3.Size = New System.Drawing.Size(52, 21)
        Me.cboWatchingAlert3.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(152, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 28)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Time before end (minutes)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(271, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 28)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Sound to Play"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnPlayWatch1
        '
        Me.btnPlayWatch1.AccessibleRole = System.Windows.Forms.AccessibleRole.Link
        Me.btnPlayWatch1.Image = My.Resources.loudspeaker
        Me.btnPlayWatch1.Location = New System.Drawing.Point(397, 47)
        Me.btnPlayWatch1.Name = "btnPlayWatch1"
        Me.btnPlayWatch1.Size = New System.Drawing.Size(36, 30)
        Me.btnPlayWatch1.TabIndex = 15
        Me.btnPlayWatch1.UseVisualStyleBackColor = True
        '
        'btnPlayWatch2
        '
        Me.btnPlayWatch2.Image = My.Resources.loudspeaker
        Me.btnPlayWatch2.Location = New System.Drawing.Point(397, 87)
        Me.btnPlayWatch2.Name = "btnPlayWatch2"
        Me.btnPlayWatch2.Size = New System.Drawing.Size(36, 30)
        Me.btnPlayWatch2.TabIndex = 16
        Me.btnPlayWatch2.UseVisualStyleBackColor = True
        '
        'btnPlayWatch3
        '
        Me.btnPlayWatch3.Image = My.Resources.loudspeaker
        Me.btnPlayWatch3.Location = New System.Drawing.Point(397, 127)
        Me.btnPlayWatch3.Name = "btnPlayWatch3"
        Me.btnPlayWatch3.Size = New System.Drawing.Size(36, 30)
        Me.btnPlayWatch3.TabIndex = 17
        Me.btnPlayWatch3.UseVisualStyleBackColor = True
        '
        'btnPlayBuying3
        '
        Me.btnPlayBuying3.Image = My.Resources.loudspeaker
        Me.btnPlayBuying3.Location = New System.Drawing.Point(397, 262)
        Me.btnPlayBuying3.Name = "btnPlayBuying3"
        Me.btnPlayBuying3.Size = New System.Drawing.Size(36, 30)
        Me.btnPlayBuying3.TabIndex = 29
        Me.btnPlayBuying3.UseVisualStyleBackColor = True
        '
        'btnPlayBuying2
        '
        Me.btnPlayBuying2.Image = My.Resources.loudspeaker
        Me.btnPlayBuying2.Location = New System.Drawing.Point(397, 222)
        Me.btnPlayBuying2.Name = "btnPlayBuying2"
        Me.btnPlayBuying2.Size = New System.Drawing.Size(36, 30)
        Me.btnPlayBuying2.TabIndex = 28
        Me.btnPlayBuying2.UseVisualStyleBackColor = True
        '
        'btnPlayBuying1
        '
        Me.btnPlayBuying1.AccessibleRole = System.Windows.Forms.AccessibleRole.Link
        Me.btnPlayBuying1.Image = My.Resources.loudspeaker
        Me.btnPlayBuying1.Location = New System.Drawing.Point(397, 182)
        Me.btnPlayBuying1.Name = "btnPlayBuying1"
        Me.btnPlayBuying1.Size = New System.Drawing.Size(36, 30)
        Me.btnPlayBuying1.TabIndex = 27
        Me.btnPlayBuying1.UseVisualStyleBackColor = True
        '
        'cboBuyingAlert3
        '
        Me.cboBuyingAlert3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBuyingAlert3.FormattingEnabled = True
        Me.cboBuyingAlert3.Items.AddRange(New Object() {"1", "2", "5", "10", "15", "20", "30", "60", "120"})
        Me.cboBuyingAlert3.Location = New System.Drawing.Point(166, 268)
        Me.cboBuyingAlert3.Name = "cboBuyingAlert3"
        Me.cboBuyingAlert3.Size = New System.Drawing.Size(52, 21)
        Me.cboBuyingAlert3.TabIndex = 26
        '
        'cboBuyingAlert2
        '
        Me.cboBuyingAlert2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBuyingAlert2.FormattingEnabled = True
        Me.cboBuyingAlert2.Items.AddRange(New Object() {"1", "2", "5", "10", "15", "20", "30", "60", "120"})
        Me.cboBuyingAlert2.Location = New System.Drawing.Point(166, 228)
        Me.cboBuyingAlert2.Name = "cboBuyingAlert2"
        Me.cboBuyingAlert2.Size = New System.Drawing.Size(52, 21)
        Me.cboBuyingAlert2.TabIndex = 25
        '
        'cboBuyingSound3
        '
        Me.cboBuyingSound3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBuyingSound3.FormattingEnabled = True
        Me.cboBuyingSound3.Location = New System.Drawing.Point(234, 268)
        Me.cboBuyingSound3.Name = "cboBuyingSound3"
        Me.cboBuyingSound3.Size = New System.Drawing.Size(157, 21)
        Me.cboBuyingSound3.TabIndex = 24
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(29, 271)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 23)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Buying Alert 3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboBuyingSound2
        '
        Me.cboBuyingSound2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBuyingSound2.FormattingEnabled = True
        Me.cboBuyingSound2.Location = New System.Drawing.Point(234, 228)
        Me.cboBuyingSound2.Name = "cboBuyingSound2"
        Me.cboBuyingSound2.Size = New System.Drawing.Size(157, 21)
        Me.cboBuyingSound2.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(29, 231)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 23)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Buying Alert 2"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboBuyingSound1
        '
        Me.cboBuyingSound1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBuyingSound1.FormattingEnabled = True
        Me.cboBuyingSound1.Location = New System.Drawing.Point(234, 188)
        Me.cboBuyingSound1.Name = "cboBuyingSound1"
        Me.cboBuyingSound1.Size = New System.Drawing.Size(157, 21)
        Me.cboBuyingSound1.TabIndex = 20
        '
        'cboBuyingAlert1
        '
        Me.cboBuyingAlert1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBuyingAlert1.FormattingEnabled = True
        Me.cboBuyingAlert1.Items.AddRange(New Object() {"1", "2", "5", "10", "15", "20", "30", "60", "120"})
        Me.cboBuyingAlert1.Location = New System.Drawing.Point(166, 188)
        Me.cboBuyingAlert1.Name = "cboBuyingAlert1"
        Me.cboBuyingAlert1.Size = New System.Drawing.Size(52, 21)
        Me.cboBuyingAlert1.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(42, 182)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 30)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Buying Alert 1 (Closest to end)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnPlayOutbid
        '
        Me.btnPlayOutbid.Image = My.Resources.loudspeaker
        Me.btnPlayOutbid.Location = New System.Drawing.Point(397, 319)
        Me.btnPlayOutbid.Name = "btnPlayOutbid"
        Me.btnPlayOutbid.Size = New System.Drawing.Size(36, 30)
        Me.btnPlayOutbid.TabIndex = 33
        Me.btnPlayOutbid.UseVisualStyleBackColor = True
        '
        'cboOutbidAlert
        '
        Me.cboOutbidAlert.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutbidAlert.FormattingEnabled = True
        Me.cboOutbidAlert.Items.AddRange(New Object() {"1", "2", "5", "10", "15", "20", "30", "60", "120"})
        Me.cboOutbidAlert.Location = New System.Drawing.Point(166, 325)
        Me.cboOutbidAlert.Name = "cboOutbidAlert"
        Me.cboOutbidAlert.Size = New System.Drawing.Size(52, 21)
        Me.cboOutbidAlert.TabIndex = 32
        '
        'cboOutbidSound
        '
        Me.cboOutbidSound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutbidSound.FormattingEnabled = True
        Me.cboOutbidSound.Location = New System.Drawing.Point(234, 325)
        Me.cboOutbidSound.Name = "cboOutbidSound"
        Me.cboOutbidSound.Size = New System.Drawing.Size(157, 21)
        Me.cboOutbidSound.TabIndex = 31
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(29, 328)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 23)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Outbid Alert"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(461, 144)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 51)
        Me.btnSave.TabIndex = 34
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(711, 338)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(84, 49)
        Me.btnClose.TabIndex = 35
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmAlertsAdmin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(806, 398)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnPlayOutbid)
        Me.Controls.Add(Me.cboOutbidAlert)
        Me.Controls.Add(Me.cboOutbidSound)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnPlayBuying3)
        Me.Controls.Add(Me.btnPlayBuying2)
        Me.Controls.Add(Me.btnPlayBuying1)
        Me.Controls.Add(Me.cboBuyingAlert3)
        Me.Controls.Add(Me.cboBuyingAlert2)
        Me.Controls.Add(Me.cboBuyingSound3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboBuyingSound2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboBuyingSound1)
        Me.Controls.Add(Me.cboBuyingAlert1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnPlayWatch3)
        Me.Controls.Add(Me.btnPlayWatch2)
        Me.Controls.Add(Me.btnPlayWatch1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboWatchingAlert3)
        Me.Controls.Add(Me.cboWatchingAlert2)
        Me.Controls.Add(Me.cboWatchingSound3)
        Me.Controls.Add(Me.lblWatchingAlert3)
        Me.Controls.Add(Me.cboWatchingSound2)
        Me.Controls.Add(Me.lblWatchingAlert2)
        Me.Controls.Add(Me.cboWatchingSound1)
        Me.Controls.Add(Me.cboWatchingAlert1)
        Me.Controls.Add(Me.lblWatchingAlert1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAlertsAdmin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Administration"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblWatchingAlert1 As System.Windows.Forms.Label
    Friend WithEvents cboWatchingAlert1 As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cboWatchingSound1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboWatchingSound2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWatchingAlert2 As System.Windows.Forms.Label
    Friend WithEvents cboWatchingSound3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWatchingAlert3 As System.Windows.Forms.Label
    Friend WithEvents cboWatchingAlert2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboWatchingAlert3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnPlayWatch1 As System.Windows.Forms.Button
    Friend WithEvents btnPlayWatch2 As System.Windows.Forms.Button
    Friend WithEvents btnPlayWatch3 As System.Windows.Forms.Button
    Friend WithEvents btnPlayBuying3 As System.Windows.Forms.Button
    Friend WithEvents btnPlayBuying2 As System.Windows.Forms.Button
    Friend WithEvents btnPlayBuying1 As System.Windows.Forms.Button
    Friend WithEvents cboBuyingAlert3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBuyingAlert2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBuyingSound3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboBuyingSound2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboBuyingSound1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBuyingAlert1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnPlayOutbid As System.Windows.Forms.Button
    Friend WithEvents cboOutbidAlert As System.Windows.Forms.ComboBox
    Friend WithEvents cboOutbidSound As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
