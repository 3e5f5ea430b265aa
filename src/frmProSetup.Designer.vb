<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProSetup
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
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnListingSpecifics As System.Windows.Forms.Button
    Friend WithEvents btnGetTemplates As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents btnStartChecks As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TotalProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents btnUpdateCategories As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataSourceColumnBinder1 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProSetup))
        Me.btnUpdateCategories = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.btnListingSpecifics = New System.Windows.Forms.Button
        Me.btnGetTemplates = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.btnStartChecks = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TotalProgress = New System.Windows.Forms.ProgressBar
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnUpdateCategories
        '
        Me.btnUpdateCategories.Location = New System.Drawing.Point(75, 347)
        Me.btnUpdateCategories.Name = "btnUpdateCategories"
        Me.btnUpdateCategories.Size = New System.Drawing.Size(150, 26)
        Me.btnUpdateCategories.TabIndex = 0
        Me.btnUpdateCategories.Text = "Update Categories"
        Me.btnUpdateCategories.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(75, 315)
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
        Me.btnGetTemplates.Location = New System.Drawing.Point(75, 330)
        Me.btnGetTemplates.Name = "btnGetTemplates"
        Me.btnGetTemplates.Size = New System.Drawing.Size(150, 26)
        Me.btnGetTemplates.TabIndex = 6
        Me.btnGetTemplates.Text = "Get Templates"
        Me.btnGetTemplates.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(299, 240)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(76, 39)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'XPTable
        '
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = DataSourceColumnBinder1
        Me.XPTable.Location = New System.Drawing.Point(12, 60)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(363, 169)
        Me.XPTable.TabIndex = 12
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'btnStartChecks
        '
        Me.btnStartChecks.Location = New System.Drawing.Point(12, 30)
        Me.btnStartChecks.Name = "btnStartChecks"
        Me.btnStartChecks.Size = New System.Drawing.Size(159, 23)
        Me.btnStartChecks.TabIndex = 13
        Me.btnStartChecks.Text = "Update Now"
        Me.btnStartChecks.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'TotalProgress
        '
        Me.TotalProgress.Location = New System.Drawing.Point(177, 30)
        Me.TotalProgress.Name = "TotalProgress"
        Me.TotalProgress.Size = New System.Drawing.Size(198, 24)
        Me.TotalProgress.TabIndex = 14
        '
        'frmProSetup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(387, 291)
        Me.Controls.Add(Me.TotalProgress)
        Me.Controls.Add(Me.btnStartChecks)
        Me.Controls.Add(Me.XPTable)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnGetTemplates)
        Me.Controls.Add(Me.btnListingSpecifics)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnUpdateCategories)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pro Setup"
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
