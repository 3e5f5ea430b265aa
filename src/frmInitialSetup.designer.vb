<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInitialSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnListingSpecifics As System.Windows.Forms.Button
    Friend WithEvents btnGetTemplates As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents lblCongratulations As System.Windows.Forms.Label
    Friend WithEvents lblInstructions2 As System.Windows.Forms.Label
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents btnStartChecks As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TotalProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents btnUpdateCategories As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataSourceColumnBinder1 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInitialSetup))
        Me.btnUpdateCategories = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.btnListingSpecifics = New System.Windows.Forms.Button
        Me.btnGetTemplates = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblInstructions2 = New System.Windows.Forms.Label
        Me.lblInstructions = New System.Windows.Forms.Label
        Me.lblCongratulations = New System.Windows.Forms.Label
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.btnStartChecks = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TotalProgress = New System.Windows.Forms.ProgressBar
        Me.GroupBox1.SuspendLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnUpdateCategories
        '
        Me.btnUpdateCategories.Location = New System.Drawing.Point(231, 362)
        Me.btnUpdateCategories.Name = "btnUpdateCategories"
        Me.btnUpdateCategories.Size = New System.Drawing.Size(150, 26)
        Me.btnUpdateCategories.TabIndex = 0
        Me.btnUpdateCategories.Text = "Update Categories"
        Me.btnUpdateCategories.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(543, 360)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 26)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Update Preferences"
        Me.Button1.Visible = False
        '
        'btnListingSpecifics
        '
        Me.btnListingSpecifics.Location = New System.Drawing.Point(75, 362)
        Me.btnListingSpecifics.Name = "btnListingSpecifics"
        Me.btnListingSpecifics.Size = New System.Drawing.Size(150, 26)
        Me.btnListingSpecifics.TabIndex = 4
        Me.btnListingSpecifics.Text = "Update Listing Specifics"
        Me.btnListingSpecifics.Visible = False
        '
        'btnGetTemplates
        '
        Me.btnGetTemplates.Location = New System.Drawing.Point(387, 362)
        Me.btnGetTemplates.Name = "btnGetTemplates"
        Me.btnGetTemplates.Size = New System.Drawing.Size(150, 26)
        Me.btnGetTemplates.TabIndex = 6
        Me.btnGetTemplates.Text = "Get Templates"
        Me.btnGetTemplates.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(733, 347)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(76, 39)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblInstructions2)
        Me.GroupBox1.Controls.Add(Me.lblInstructions)
        Me.GroupBox1.Controls.Add(Me.lblCongratulations)
        Me.GroupBox1.Location = New System.Drawing.Point(50, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(718, 111)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'lblInstructions2
        '
        Me.lblInstructions2.Location = New System.Drawing.Point(10, 70)
        Me.lblInstructions2.Name = "lblInstructions2"
        Me.lblInstructions2.Size = New System.Drawing.Size(694, 38)
        Me.lblInstructions2.TabIndex = 2
        Me.lblInstructions2.Text = "By choosing the update option below you will be able to see the progress of the u" & _
            "pdate. If it fails at any time then you can come back here and retry."
        '
        'lblInstructions
        '
        Me.lblInstructions.Location = New System.Drawing.Point(10, 38)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(694, 32)
        Me.lblInstructions.TabIndex = 1
        Me.lblInstructions.Text = "Before you can start listing items there are a couple of pieces of information tha" & _
            "t you need to download. Some of these files are quite large and can take some tim" & _
            "e (maybe 2-5 minutes). "
        '
        'lblCongratulations
        '
        Me.lblCongratulations.AutoSize = True
        Me.lblCongratulations.Location = New System.Drawing.Point(10, 16)
        Me.lblCongratulations.Name = "lblCongratulations"
        Me.lblCongratulations.Size = New System.Drawing.Size(339, 13)
        Me.lblCongratulations.TabIndex = 0
        Me.lblCongratulations.Text = "Congratulations .. You have now successfully installed DalriRa. "
        '
        'XPTable
        '
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = DataSourceColumnBinder1
        Me.XPTable.Location = New System.Drawing.Point(50, 158)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(718, 169)
        Me.XPTable.TabIndex = 12
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'btnStartChecks
        '
        Me.btnStartChecks.Location = New System.Drawing.Point(331, 129)
        Me.btnStartChecks.Name = "btnStartChecks"
        Me.btnStartChecks.Size = New System.Drawing.Size(159, 23)
        Me.btnStartChecks.TabIndex = 13
        Me.btnStartChecks.Text = "Start Checks"
        Me.btnStartChecks.UseVisualStyleBackColor = True
        '
        'TotalProgress
        '
        Me.TotalProgress.Location = New System.Drawing.Point(501, 128)
        Me.TotalProgress.Name = "TotalProgress"
        Me.TotalProgress.Size = New System.Drawing.Size(266, 24)
        Me.TotalProgress.TabIndex = 14
        '
        'frmInitialSetup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(821, 398)
        Me.Controls.Add(Me.TotalProgress)
        Me.Controls.Add(Me.btnStartChecks)
        Me.Controls.Add(Me.XPTable)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnGetTemplates)
        Me.Controls.Add(Me.btnListingSpecifics)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnUpdateCategories)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInitialSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Initial Setup"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
