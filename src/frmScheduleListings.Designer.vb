<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScheduleListings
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
        Me.components = New System.ComponentModel.Container()
        Dim DataSourceColumnBinder1 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder()
        Dim DataSourceColumnBinder2 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder()
        Dim DataSourceColumnBinder3 As XPTable.Models.DataSourceColumnBinder = New XPTable.Models.DataSourceColumnBinder()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScheduleListings))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabSingleScheduled = New System.Windows.Forms.TabPage()
        Me.btnSingleRemoveFromList = New System.Windows.Forms.Button()
        Me.btnSingleAddToList = New System.Windows.Forms.Button()
        Me.txtListingIn = New System.Windows.Forms.Label()
        Me.txtTimeToList = New System.Windows.Forms.Label()
        Me.lblTimeToList = New System.Windows.Forms.Label()
        Me.lblListingTime = New System.Windows.Forms.Label()
        Me.TimePicker = New System.Windows.Forms.DateTimePicker()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.grpSelectedListings = New System.Windows.Forms.GroupBox()
        Me.XPTable3 = New XPTable.Models.Table()
        Me.ColumnModel3 = New XPTable.Models.ColumnModel()
        Me.TableModel3 = New XPTable.Models.TableModel()
        Me.grpScheduledListings = New System.Windows.Forms.GroupBox()
        Me.chkShowAlreadyListed = New System.Windows.Forms.CheckBox()
        Me.XPTable2 = New XPTable.Models.Table()
        Me.ColumnModel2 = New XPTable.Models.ColumnModel()
        Me.TableModel2 = New XPTable.Models.TableModel()
        Me.XPTable = New XPTable.Models.Table()
        Me.ColumnModel1 = New XPTable.Models.ColumnModel()
        Me.TableModel1 = New XPTable.Models.TableModel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tmrUpdateSchedules = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TabControl1.SuspendLayout()
        Me.tabSingleScheduled.SuspendLayout()
        Me.grpSelectedListings.SuspendLayout()
        CType(Me.XPTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpScheduledListings.SuspendLayout()
        CType(Me.XPTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabSingleScheduled)
        Me.TabControl1.Location = New System.Drawing.Point(12, 19)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(837, 189)
        Me.TabControl1.TabIndex = 2
        '
        'tabSingleScheduled
        '
        Me.tabSingleScheduled.Controls.Add(Me.btnSingleRemoveFromList)
        Me.tabSingleScheduled.Controls.Add(Me.btnSingleAddToList)
        Me.tabSingleScheduled.Controls.Add(Me.txtListingIn)
        Me.tabSingleScheduled.Controls.Add(Me.txtTimeToList)
        Me.tabSingleScheduled.Controls.Add(Me.lblTimeToList)
        Me.tabSingleScheduled.Controls.Add(Me.lblListingTime)
        Me.tabSingleScheduled.Controls.Add(Me.TimePicker)
        Me.tabSingleScheduled.Controls.Add(Me.MonthCalendar1)
        Me.tabSingleScheduled.Location = New System.Drawing.Point(4, 22)
        Me.tabSingleScheduled.Name = "tabSingleScheduled"
        Me.tabSingleScheduled.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSingleScheduled.Size = New System.Drawing.Size(829, 163)
        Me.tabSingleScheduled.TabIndex = 0
        Me.tabSingleScheduled.Text = "Scheduled Single Listing"
        Me.tabSingleScheduled.UseVisualStyleBackColor = True
        '
        'btnSingleRemoveFromList
        '
        Me.btnSingleRemoveFromList.Image = Global.DalriRa.My.Resources.Resources.down_minus
        Me.btnSingleRemoveFromList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSingleRemoveFromList.Location = New System.Drawing.Point(544, 109)
        Me.btnSingleRemoveFromList.Name = "btnSingleRemoveFromList"
        Me.btnSingleRemoveFromList.Size = New System.Drawing.Size(134, 43)
        Me.btnSingleRemoveFromList.TabIndex = 8
        Me.btnSingleRemoveFromList.Text = "Remove From Scheduled"
        Me.btnSingleRemoveFromList.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSingleRemoveFromList.UseVisualStyleBackColor = True
        Me.btnSingleRemoveFromList.Visible = False
        '
        'btnSingleAddToList
        '
        Me.btnSingleAddToList.Image = Global.DalriRa.My.Resources.Resources.down_plus
        Me.btnSingleAddToList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSingleAddToList.Location = New System.Drawing.Point(388, 109)
        Me.btnSingleAddToList.Name = "btnSingleAddToList"
        Me.btnSingleAddToList.Size = New System.Drawing.Size(134, 43)
        Me.btnSingleAddToList.TabIndex = 7
        Me.btnSingleAddToList.Text = "Add To Scheduled"
        Me.btnSingleAddToList.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSingleAddToList.UseVisualStyleBackColor = True
        '
        'txtListingIn
        '
        Me.txtListingIn.AutoSize = True
        Me.txtListingIn.Location = New System.Drawing.Point(269, 124)
        Me.txtListingIn.Name = "txtListingIn"
        Me.txtListingIn.Size = New System.Drawing.Size(53, 13)
        Me.txtListingIn.TabIndex = 6
        Me.txtListingIn.Text = "--/--/-- --:--"
        '
        'txtTimeToList
        '
        Me.txtTimeToList.AutoSize = True
        Me.txtTimeToList.Location = New System.Drawing.Point(269, 101)
        Me.txtTimeToList.Name = "txtTimeToList"
        Me.txtTimeToList.Size = New System.Drawing.Size(53, 13)
        Me.txtTimeToList.TabIndex = 5
        Me.txtTimeToList.Text = "--/--/-- --:--"
        '
        'lblTimeToList
        '
        Me.lblTimeToList.AutoSize = True
        Me.lblTimeToList.Location = New System.Drawing.Point(269, 82)
        Me.lblTimeToList.Name = "lblTimeToList"
        Me.lblTimeToList.Size = New System.Drawing.Size(65, 13)
        Me.lblTimeToList.TabIndex = 4
        Me.lblTimeToList.Text = "Time To List"
        '
        'lblListingTime
        '
        Me.lblListingTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListingTime.Location = New System.Drawing.Point(262, 21)
        Me.lblListingTime.Name = "lblListingTime"
        Me.lblListingTime.Size = New System.Drawing.Size(72, 17)
        Me.lblListingTime.TabIndex = 3
        Me.lblListingTime.Text = "Listing Time"
        Me.lblListingTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TimePicker
        '
        Me.TimePicker.CustomFormat = "HH:mm"
        Me.TimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimePicker.Location = New System.Drawing.Point(265, 41)
        Me.TimePicker.Name = "TimePicker"
        Me.TimePicker.ShowUpDown = True
        Me.TimePicker.Size = New System.Drawing.Size(72, 20)
        Me.TimePicker.TabIndex = 2
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonthCalendar1.Location = New System.Drawing.Point(12, 2)
        Me.MonthCalendar1.MaxSelectionCount = 1
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(911, 688)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(93, 34)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'grpSelectedListings
        '
        Me.grpSelectedListings.Controls.Add(Me.XPTable3)
        Me.grpSelectedListings.Location = New System.Drawing.Point(12, 394)
        Me.grpSelectedListings.Name = "grpSelectedListings"
        Me.grpSelectedListings.Size = New System.Drawing.Size(855, 116)
        Me.grpSelectedListings.TabIndex = 4
        Me.grpSelectedListings.TabStop = False
        Me.grpSelectedListings.Text = "Selected Listings"
        '
        'XPTable3
        '
        Me.XPTable3.ColumnModel = Me.ColumnModel3
        Me.XPTable3.DataMember = Nothing
        Me.XPTable3.DataSourceColumnBinder = DataSourceColumnBinder1
        Me.XPTable3.FullRowSelect = True
        Me.XPTable3.Location = New System.Drawing.Point(12, 19)
        Me.XPTable3.Name = "XPTable3"
        Me.XPTable3.Size = New System.Drawing.Size(833, 91)
        Me.XPTable3.TabIndex = 7
        Me.XPTable3.TableModel = Me.TableModel3
        Me.XPTable3.Text = "Table1"
        '
        'grpScheduledListings
        '
        Me.grpScheduledListings.Controls.Add(Me.chkShowAlreadyListed)
        Me.grpScheduledListings.Controls.Add(Me.XPTable2)
        Me.grpScheduledListings.Location = New System.Drawing.Point(12, 514)
        Me.grpScheduledListings.Name = "grpScheduledListings"
        Me.grpScheduledListings.Size = New System.Drawing.Size(855, 212)
        Me.grpScheduledListings.TabIndex = 5
        Me.grpScheduledListings.TabStop = False
        Me.grpScheduledListings.Text = "Scheduled Listings"
        '
        'chkShowAlreadyListed
        '
        Me.chkShowAlreadyListed.AutoSize = True
        Me.chkShowAlreadyListed.Location = New System.Drawing.Point(668, 14)
        Me.chkShowAlreadyListed.Name = "chkShowAlreadyListed"
        Me.chkShowAlreadyListed.Size = New System.Drawing.Size(144, 17)
        Me.chkShowAlreadyListed.TabIndex = 2
        Me.chkShowAlreadyListed.Text = "Show already listed items"
        Me.chkShowAlreadyListed.UseVisualStyleBackColor = True
        '
        'XPTable2
        '
        Me.XPTable2.ColumnModel = Me.ColumnModel2
        Me.XPTable2.DataMember = Nothing
        Me.XPTable2.DataSourceColumnBinder = DataSourceColumnBinder2
        Me.XPTable2.FullRowSelect = True
        Me.XPTable2.Location = New System.Drawing.Point(12, 37)
        Me.XPTable2.Name = "XPTable2"
        Me.XPTable2.Size = New System.Drawing.Size(833, 169)
        Me.XPTable2.TabIndex = 1
        Me.XPTable2.TableModel = Me.TableModel2
        Me.XPTable2.Text = "Table2"
        '
        'XPTable
        '
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.DataMember = Nothing
        Me.XPTable.DataSourceColumnBinder = DataSourceColumnBinder3
        Me.XPTable.FullRowSelect = True
        Me.XPTable.Location = New System.Drawing.Point(10, 37)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(837, 119)
        Me.XPTable.TabIndex = 0
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.XPTable)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(853, 162)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Saved Items"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(93, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(658, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Click on a saved listing below to select an entry to schedule"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrUpdateSchedules
        '
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TabControl1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 174)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(855, 214)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Schedule Timing"
        '
        'frmScheduleListings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpScheduledListings)
        Me.Controls.Add(Me.grpSelectedListings)
        Me.Controls.Add(Me.btnClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmScheduleListings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scheduled Listings"
        Me.TabControl1.ResumeLayout(False)
        Me.tabSingleScheduled.ResumeLayout(False)
        Me.tabSingleScheduled.PerformLayout()
        Me.grpSelectedListings.ResumeLayout(False)
        CType(Me.XPTable3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpScheduledListings.ResumeLayout(False)
        Me.grpScheduledListings.PerformLayout()
        CType(Me.XPTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents XPTable2 As XPTable.Models.Table
    Friend WithEvents ColumnModel2 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel2 As XPTable.Models.TableModel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabSingleScheduled As System.Windows.Forms.TabPage
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents lblListingTime As System.Windows.Forms.Label
    Friend WithEvents TimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTimeToList As System.Windows.Forms.Label
    Friend WithEvents txtTimeToList As System.Windows.Forms.Label
    Friend WithEvents txtListingIn As System.Windows.Forms.Label
    Friend WithEvents XPTable3 As XPTable.Models.Table
    Friend WithEvents ColumnModel3 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel3 As XPTable.Models.TableModel
    Friend WithEvents grpSelectedListings As System.Windows.Forms.GroupBox
    Friend WithEvents btnSingleAddToList As System.Windows.Forms.Button
    Friend WithEvents btnSingleRemoveFromList As System.Windows.Forms.Button
    Friend WithEvents grpScheduledListings As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tmrUpdateSchedules As System.Windows.Forms.Timer
    Friend WithEvents chkShowAlreadyListed As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
