<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGetSellerList
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents DatePickStartTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblStartSep As System.Windows.Forms.Label
    Friend WithEvents OptStartTime As System.Windows.Forms.RadioButton
    Friend WithEvents DatePickEndTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblEndSep As System.Windows.Forms.Label
    Friend WithEvents OptEndTime As System.Windows.Forms.RadioButton
    Friend WithEvents GrpResult As System.Windows.Forms.GroupBox
    Friend WithEvents TxtUserId As System.Windows.Forms.TextBox
    Friend WithEvents LblUserId As System.Windows.Forms.Label
    Friend WithEvents DatePickStartFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DatePickEndFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnGetSellerList As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtLastCall As System.Windows.Forms.Label
    Friend WithEvents ThreadRunning As System.Windows.Forms.Label
    Friend WithEvents StatusTimer As System.Windows.Forms.Timer
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTotalSales As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblWillSell As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGetSellerList))
        Me.GrpResult = New System.Windows.Forms.GroupBox
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.lblWillSell = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblTotalSales = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.txtLastCall = New System.Windows.Forms.Label
        Me.ThreadRunning = New System.Windows.Forms.Label
        Me.BtnGetSellerList = New System.Windows.Forms.Button
        Me.DatePickStartTo = New System.Windows.Forms.DateTimePicker
        Me.DatePickStartFrom = New System.Windows.Forms.DateTimePicker
        Me.LblStartSep = New System.Windows.Forms.Label
        Me.OptStartTime = New System.Windows.Forms.RadioButton
        Me.DatePickEndTo = New System.Windows.Forms.DateTimePicker
        Me.DatePickEndFrom = New System.Windows.Forms.DateTimePicker
        Me.LblEndSep = New System.Windows.Forms.Label
        Me.OptEndTime = New System.Windows.Forms.RadioButton
        Me.TxtUserId = New System.Windows.Forms.TextBox
        Me.LblUserId = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GrpResult.SuspendLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpResult
        '
        Me.GrpResult.BackColor = System.Drawing.Color.Transparent
        Me.GrpResult.Controls.Add(Me.btnRefresh)
        Me.GrpResult.Controls.Add(Me.lblWillSell)
        Me.GrpResult.Controls.Add(Me.Label13)
        Me.GrpResult.Controls.Add(Me.Label10)
        Me.GrpResult.Controls.Add(Me.lblTotalSales)
        Me.GrpResult.Controls.Add(Me.Label1)
        Me.GrpResult.Controls.Add(Me.XPTable)
        Me.GrpResult.Controls.Add(Me.txtLastCall)
        Me.GrpResult.Controls.Add(Me.ThreadRunning)
        Me.GrpResult.ForeColor = System.Drawing.Color.Black
        Me.GrpResult.Location = New System.Drawing.Point(8, 8)
        Me.GrpResult.Name = "GrpResult"
        Me.GrpResult.Size = New System.Drawing.Size(720, 446)
        Me.GrpResult.TabIndex = 24
        Me.GrpResult.TabStop = False
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = Global.DalriRa.My.Resources.Resources.refresh
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(632, 394)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(82, 40)
        Me.btnRefresh.TabIndex = 123
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'lblWillSell
        '
        Me.lblWillSell.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWillSell.Location = New System.Drawing.Point(345, 410)
        Me.lblWillSell.Name = "lblWillSell"
        Me.lblWillSell.Size = New System.Drawing.Size(104, 24)
        Me.lblWillSell.TabIndex = 122
        Me.lblWillSell.Text = "0.00"
        Me.lblWillSell.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(233, 410)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 24)
        Me.Label13.TabIndex = 121
        Me.Label13.Text = "Will Sell"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label10.Location = New System.Drawing.Point(8, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(706, 32)
        Me.Label10.TabIndex = 110
        Me.Label10.Text = "Selling Items"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalSales
        '
        Me.lblTotalSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSales.Location = New System.Drawing.Point(345, 378)
        Me.lblTotalSales.Name = "lblTotalSales"
        Me.lblTotalSales.Size = New System.Drawing.Size(104, 24)
        Me.lblTotalSales.TabIndex = 108
        Me.lblTotalSales.Text = "0.00"
        Me.lblTotalSales.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(233, 378)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 107
        Me.Label1.Text = "Total Sales :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'XPTable
        '
        Me.XPTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.FullRowSelect = True
        Me.XPTable.Location = New System.Drawing.Point(8, 51)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(706, 313)
        Me.XPTable.TabIndex = 106
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'TableModel1
        '
        Me.TableModel1.RowHeight = 60
        '
        'txtLastCall
        '
        Me.txtLastCall.Location = New System.Drawing.Point(89, 378)
        Me.txtLastCall.Name = "txtLastCall"
        Me.txtLastCall.Size = New System.Drawing.Size(84, 26)
        Me.txtLastCall.TabIndex = 105
        Me.txtLastCall.Text = "Label10"
        Me.txtLastCall.Visible = False
        '
        'ThreadRunning
        '
        Me.ThreadRunning.Location = New System.Drawing.Point(89, 410)
        Me.ThreadRunning.Name = "ThreadRunning"
        Me.ThreadRunning.Size = New System.Drawing.Size(82, 18)
        Me.ThreadRunning.TabIndex = 104
        Me.ThreadRunning.Text = "Label10"
        Me.ThreadRunning.Visible = False
        '
        'BtnGetSellerList
        '
        Me.BtnGetSellerList.Location = New System.Drawing.Point(144, 96)
        Me.BtnGetSellerList.Name = "BtnGetSellerList"
        Me.BtnGetSellerList.Size = New System.Drawing.Size(128, 23)
        Me.BtnGetSellerList.TabIndex = 23
        Me.BtnGetSellerList.Text = "GetSellerList"
        '
        'DatePickStartTo
        '
        Me.DatePickStartTo.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.DatePickStartTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DatePickStartTo.Location = New System.Drawing.Point(312, 40)
        Me.DatePickStartTo.Name = "DatePickStartTo"
        Me.DatePickStartTo.Size = New System.Drawing.Size(152, 20)
        Me.DatePickStartTo.TabIndex = 65
        '
        'DatePickStartFrom
        '
        Me.DatePickStartFrom.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.DatePickStartFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DatePickStartFrom.Location = New System.Drawing.Point(144, 40)
        Me.DatePickStartFrom.Name = "DatePickStartFrom"
        Me.DatePickStartFrom.Size = New System.Drawing.Size(152, 20)
        Me.DatePickStartFrom.TabIndex = 64
        '
        'LblStartSep
        '
        Me.LblStartSep.Location = New System.Drawing.Point(296, 48)
        Me.LblStartSep.Name = "LblStartSep"
        Me.LblStartSep.Size = New System.Drawing.Size(16, 23)
        Me.LblStartSep.TabIndex = 63
        Me.LblStartSep.Text = " - "
        '
        'OptStartTime
        '
        Me.OptStartTime.Location = New System.Drawing.Point(8, 40)
        Me.OptStartTime.Name = "OptStartTime"
        Me.OptStartTime.Size = New System.Drawing.Size(128, 24)
        Me.OptStartTime.TabIndex = 62
        Me.OptStartTime.Text = "Started Between:"
        '
        'DatePickEndTo
        '
        Me.DatePickEndTo.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.DatePickEndTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DatePickEndTo.Location = New System.Drawing.Point(312, 64)
        Me.DatePickEndTo.Name = "DatePickEndTo"
        Me.DatePickEndTo.Size = New System.Drawing.Size(152, 20)
        Me.DatePickEndTo.TabIndex = 69
        '
        'DatePickEndFrom
        '
        Me.DatePickEndFrom.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.DatePickEndFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DatePickEndFrom.Location = New System.Drawing.Point(144, 64)
        Me.DatePickEndFrom.Name = "DatePickEndFrom"
        Me.DatePickEndFrom.Size = New System.Drawing.Size(152, 20)
        Me.DatePickEndFrom.TabIndex = 68
        '
        'LblEndSep
        '
        Me.LblEndSep.Location = New System.Drawing.Point(296, 72)
        Me.LblEndSep.Name = "LblEndSep"
        Me.LblEndSep.Size = New System.Drawing.Size(16, 23)
        Me.LblEndSep.TabIndex = 67
        Me.LblEndSep.Text = " - "
        '
        'OptEndTime
        '
        Me.OptEndTime.Location = New System.Drawing.Point(8, 64)
        Me.OptEndTime.Name = "OptEndTime"
        Me.OptEndTime.Size = New System.Drawing.Size(128, 24)
        Me.OptEndTime.TabIndex = 66
        Me.OptEndTime.Text = "Ended Between:"
        '
        'TxtUserId
        '
        Me.TxtUserId.Location = New System.Drawing.Point(152, 16)
        Me.TxtUserId.Name = "TxtUserId"
        Me.TxtUserId.Size = New System.Drawing.Size(100, 20)
        Me.TxtUserId.TabIndex = 70
        '
        'LblUserId
        '
        Me.LblUserId.Location = New System.Drawing.Point(96, 16)
        Me.LblUserId.Name = "LblUserId"
        Me.LblUserId.Size = New System.Drawing.Size(56, 16)
        Me.LblUserId.TabIndex = 72
        Me.LblUserId.Text = "User Id:"
        '
        'FormGetSellerList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(736, 466)
        Me.Controls.Add(Me.GrpResult)
        Me.Controls.Add(Me.LblUserId)
        Me.Controls.Add(Me.TxtUserId)
        Me.Controls.Add(Me.DatePickEndTo)
        Me.Controls.Add(Me.DatePickEndFrom)
        Me.Controls.Add(Me.LblEndSep)
        Me.Controls.Add(Me.OptEndTime)
        Me.Controls.Add(Me.DatePickStartTo)
        Me.Controls.Add(Me.DatePickStartFrom)
        Me.Controls.Add(Me.LblStartSep)
        Me.Controls.Add(Me.OptStartTime)
        Me.Controls.Add(Me.BtnGetSellerList)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormGetSellerList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Items Currently Selling"
        Me.GrpResult.ResumeLayout(False)
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
