<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmThemes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmThemes))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cgLabelTextColor = New DalriRa.ctlColorConfig()
        Me.cgPanelBackgroundColor = New DalriRa.ctlColorConfig()
        Me.cgFormBackgroundColor = New DalriRa.ctlColorConfig()
        Me.cgGroupBoxText = New DalriRa.ctlColorConfig()
        Me.cgGroupBoxBackgroundColor = New DalriRa.ctlColorConfig()
        Me.cgButtonText = New DalriRa.ctlColorConfig()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.cgOtherTextColor = New DalriRa.ctlColorConfig()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.chkUseColorThemes = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(295, 210)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 33)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Buttons"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cgGroupBoxText)
        Me.GroupBox1.Controls.Add(Me.cgGroupBoxBackgroundColor)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 179)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(258, 172)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cgPanelBackgroundColor)
        Me.Panel1.Location = New System.Drawing.Point(12, 367)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(258, 178)
        Me.Panel1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(322, 354)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Label Text"
        '
        'cgLabelTextColor
        '
        Me.cgLabelTextColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cgLabelTextColor.Location = New System.Drawing.Point(426, 343)
        Me.cgLabelTextColor.Name = "cgLabelTextColor"
        Me.cgLabelTextColor.p_ButtonText = "Press Me"
        Me.cgLabelTextColor.p_Color = CType(System.Drawing.Color.Red, Object)
        Me.cgLabelTextColor.Size = New System.Drawing.Size(191, 34)
        Me.cgLabelTextColor.TabIndex = 9
        '
        'cgPanelBackgroundColor
        '
        Me.cgPanelBackgroundColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cgPanelBackgroundColor.Location = New System.Drawing.Point(37, 70)
        Me.cgPanelBackgroundColor.Name = "cgPanelBackgroundColor"
        Me.cgPanelBackgroundColor.p_ButtonText = "Press Me"
        Me.cgPanelBackgroundColor.p_Color = CType(System.Drawing.Color.Red, Object)
        Me.cgPanelBackgroundColor.Size = New System.Drawing.Size(191, 34)
        Me.cgPanelBackgroundColor.TabIndex = 7
        '
        'cgFormBackgroundColor
        '
        Me.cgFormBackgroundColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cgFormBackgroundColor.Location = New System.Drawing.Point(426, 277)
        Me.cgFormBackgroundColor.Name = "cgFormBackgroundColor"
        Me.cgFormBackgroundColor.p_ButtonText = "Press Me"
        Me.cgFormBackgroundColor.p_Color = CType(System.Drawing.Color.Red, Object)
        Me.cgFormBackgroundColor.Size = New System.Drawing.Size(191, 34)
        Me.cgFormBackgroundColor.TabIndex = 6
        '
        'cgGroupBoxText
        '
        Me.cgGroupBoxText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cgGroupBoxText.Location = New System.Drawing.Point(37, 98)
        Me.cgGroupBoxText.Name = "cgGroupBoxText"
        Me.cgGroupBoxText.p_ButtonText = "Press Me"
        Me.cgGroupBoxText.p_Color = CType(System.Drawing.Color.Red, Object)
        Me.cgGroupBoxText.Size = New System.Drawing.Size(191, 34)
        Me.cgGroupBoxText.TabIndex = 6
        '
        'cgGroupBoxBackgroundColor
        '
        Me.cgGroupBoxBackgroundColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cgGroupBoxBackgroundColor.Location = New System.Drawing.Point(37, 31)
        Me.cgGroupBoxBackgroundColor.Name = "cgGroupBoxBackgroundColor"
        Me.cgGroupBoxBackgroundColor.p_ButtonText = "Press Me"
        Me.cgGroupBoxBackgroundColor.p_Color = CType(System.Drawing.Color.Red, Object)
        Me.cgGroupBoxBackgroundColor.Size = New System.Drawing.Size(191, 33)
        Me.cgGroupBoxBackgroundColor.TabIndex = 1
        '
        'cgButtonText
        '
        Me.cgButtonText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cgButtonText.Location = New System.Drawing.Point(451, 209)
        Me.cgButtonText.Name = "cgButtonText"
        Me.cgButtonText.p_ButtonText = "Press Me"
        Me.cgButtonText.p_Color = CType(System.Drawing.Color.Red, Object)
        Me.cgButtonText.Size = New System.Drawing.Size(191, 34)
        Me.cgButtonText.TabIndex = 4
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(293, 416)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(75, 17)
        Me.CheckBox1.TabIndex = 10
        Me.CheckBox1.Text = "CheckBox"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'cgOtherTextColor
        '
        Me.cgOtherTextColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cgOtherTextColor.Location = New System.Drawing.Point(426, 416)
        Me.cgOtherTextColor.Name = "cgOtherTextColor"
        Me.cgOtherTextColor.p_ButtonText = "Press Me"
        Me.cgOtherTextColor.p_Color = CType(System.Drawing.Color.Red, Object)
        Me.cgOtherTextColor.Size = New System.Drawing.Size(191, 34)
        Me.cgOtherTextColor.TabIndex = 11
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(293, 439)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(107, 21)
        Me.ComboBox1.TabIndex = 12
        Me.ComboBox1.Text = "Combo Box"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(559, 548)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(91, 39)
        Me.btnClose.TabIndex = 13
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'chkUseColorThemes
        '
        Me.chkUseColorThemes.AutoSize = True
        Me.chkUseColorThemes.Location = New System.Drawing.Point(282, 97)
        Me.chkUseColorThemes.Name = "chkUseColorThemes"
        Me.chkUseColorThemes.Size = New System.Drawing.Size(113, 17)
        Me.chkUseColorThemes.TabIndex = 14
        Me.chkUseColorThemes.Text = "Use Color Themes"
        Me.chkUseColorThemes.UseVisualStyleBackColor = True
        '
        'frmThemes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(660, 595)
        Me.Controls.Add(Me.chkUseColorThemes)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.cgOtherTextColor)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.cgLabelTextColor)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cgFormBackgroundColor)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cgButtonText)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmThemes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DalriRa Themes"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cgButtonText As ctlColorConfig
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cgGroupBoxBackgroundColor As ctlColorConfig
    Friend WithEvents cgGroupBoxText As ctlColorConfig
    Friend WithEvents cgFormBackgroundColor As ctlColorConfig
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cgPanelBackgroundColor As ctlColorConfig
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cgLabelTextColor As ctlColorConfig
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents cgOtherTextColor As ctlColorConfig
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkUseColorThemes As System.Windows.Forms.CheckBox
End Class
