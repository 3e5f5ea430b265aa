<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplashTracker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplashTracker))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.Zed2 = New ZedGraph.ZedGraphControl
        Me.btnDayOfWeek = New System.Windows.Forms.Button
        Me.btnTimeofDay = New System.Windows.Forms.Button
        Me.Zed1 = New ZedGraph.ZedGraphControl
        Me.XPTable = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.GroupBox1.SuspendLayout()
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnRefresh)
        Me.GroupBox1.Controls.Add(Me.Zed2)
        Me.GroupBox1.Controls.Add(Me.btnDayOfWeek)
        Me.GroupBox1.Controls.Add(Me.btnTimeofDay)
        Me.GroupBox1.Controls.Add(Me.Zed1)
        Me.GroupBox1.Controls.Add(Me.XPTable)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(776, 552)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SplashTracker Stats"
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = My.Resources.Resources.refresh
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(409, 10)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(80, 33)
        Me.btnRefresh.TabIndex = 123
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'Zed2
        '
        Me.Zed2.EditButtons = System.Windows.Forms.MouseButtons.Left
        Me.Zed2.EditModifierKeys = System.Windows.Forms.Keys.Alt
        Me.Zed2.IsAutoScrollRange = False
        Me.Zed2.IsEnableHEdit = False
        Me.Zed2.IsEnableHPan = True
        Me.Zed2.IsEnableHZoom = True
        Me.Zed2.IsEnableVEdit = False
        Me.Zed2.IsEnableVPan = True
        Me.Zed2.IsEnableVZoom = True
        Me.Zed2.IsPrintFillPage = True
        Me.Zed2.IsPrintKeepAspectRatio = True
        Me.Zed2.IsScrollY2 = False
        Me.Zed2.IsShowContextMenu = True
        Me.Zed2.IsShowCopyMessage = True
        Me.Zed2.IsShowCursorValues = False
        Me.Zed2.IsShowHScrollBar = False
        Me.Zed2.IsShowPointValues = False
        Me.Zed2.IsShowVScrollBar = False
        Me.Zed2.IsSynchronizeXAxes = False
        Me.Zed2.IsSynchronizeYAxes = False
        Me.Zed2.IsZoomOnMouseCenter = False
        Me.Zed2.LinkButtons = System.Windows.Forms.MouseButtons.Left
        Me.Zed2.LinkModifierKeys = System.Windows.Forms.Keys.Alt
        Me.Zed2.Location = New System.Drawing.Point(409, 45)
        Me.Zed2.Name = "Zed2"
        Me.Zed2.PanButtons = System.Windows.Forms.MouseButtons.Left
        Me.Zed2.PanButtons2 = System.Windows.Forms.MouseButtons.Middle
        Me.Zed2.PanModifierKeys = System.Windows.Forms.Keys.Shift
        Me.Zed2.PanModifierKeys2 = System.Windows.Forms.Keys.None
        Me.Zed2.PointDateFormat = "g"
        Me.Zed2.PointValueFormat = "G"
        Me.Zed2.ScrollMaxX = 0
        Me.Zed2.ScrollMaxY = 0
        Me.Zed2.ScrollMaxY2 = 0
        Me.Zed2.ScrollMinX = 0
        Me.Zed2.ScrollMinY = 0
        Me.Zed2.ScrollMinY2 = 0
        Me.Zed2.Size = New System.Drawing.Size(355, 228)
        Me.Zed2.TabIndex = 5
        Me.Zed2.ZoomButtons = System.Windows.Forms.MouseButtons.Left
        Me.Zed2.ZoomButtons2 = System.Windows.Forms.MouseButtons.None
        Me.Zed2.ZoomModifierKeys = System.Windows.Forms.Keys.None
        Me.Zed2.ZoomModifierKeys2 = System.Windows.Forms.Keys.None
        Me.Zed2.ZoomStepFraction = 0.1
        '
        'btnDayOfWeek
        '
        Me.btnDayOfWeek.Location = New System.Drawing.Point(558, 17)
        Me.btnDayOfWeek.Name = "btnDayOfWeek"
        Me.btnDayOfWeek.Size = New System.Drawing.Size(100, 22)
        Me.btnDayOfWeek.TabIndex = 4
        Me.btnDayOfWeek.Text = "Day of Week"
        Me.btnDayOfWeek.UseVisualStyleBackColor = True
        '
        'btnTimeofDay
        '
        Me.btnTimeofDay.Location = New System.Drawing.Point(664, 17)
        Me.btnTimeofDay.Name = "btnTimeofDay"
        Me.btnTimeofDay.Size = New System.Drawing.Size(100, 22)
        Me.btnTimeofDay.TabIndex = 2
        Me.btnTimeofDay.Text = "Time Of Day"
        Me.btnTimeofDay.UseVisualStyleBackColor = True
        '
        'Zed1
        '
        Me.Zed1.EditButtons = System.Windows.Forms.MouseButtons.Left
        Me.Zed1.EditModifierKeys = System.Windows.Forms.Keys.Alt
        Me.Zed1.IsAutoScrollRange = False
        Me.Zed1.IsEnableHEdit = False
        Me.Zed1.IsEnableHPan = True
        Me.Zed1.IsEnableHZoom = True
        Me.Zed1.IsEnableVEdit = False
        Me.Zed1.IsEnableVPan = True
        Me.Zed1.IsEnableVZoom = True
        Me.Zed1.IsPrintFillPage = True
        Me.Zed1.IsPrintKeepAspectRatio = True
        Me.Zed1.IsScrollY2 = False
        Me.Zed1.IsShowContextMenu = True
        Me.Zed1.IsShowCopyMessage = True
        Me.Zed1.IsShowCursorValues = False
        Me.Zed1.IsShowHScrollBar = False
        Me.Zed1.IsShowPointValues = False
        Me.Zed1.IsShowVScrollBar = False
        Me.Zed1.IsSynchronizeXAxes = False
        Me.Zed1.IsSynchronizeYAxes = False
        Me.Zed1.IsZoomOnMouseCenter = False
        Me.Zed1.LinkButtons = System.Windows.Forms.MouseButtons.Left
        Me.Zed1.LinkModifierKeys = System.Windows.Forms.Keys.Alt
        Me.Zed1.Location = New System.Drawing.Point(394, 45)
        Me.Zed1.Name = "Zed1"
        Me.Zed1.PanButtons = System.Windows.Forms.MouseButtons.Left
        Me.Zed1.PanButtons2 = System.Windows.Forms.MouseButtons.Middle
        Me.Zed1.PanModifierKeys = System.Windows.Forms.Keys.Shift
        Me.Zed1.PanModifierKeys2 = System.Windows.Forms.Keys.None
        Me.Zed1.PointDateFormat = "g"
        Me.Zed1.PointValueFormat = "G"
        Me.Zed1.ScrollMaxX = 0
        Me.Zed1.ScrollMaxY = 0
        Me.Zed1.ScrollMaxY2 = 0
        Me.Zed1.ScrollMinX = 0
        Me.Zed1.ScrollMinY = 0
        Me.Zed1.ScrollMinY2 = 0
        Me.Zed1.Size = New System.Drawing.Size(370, 228)
        Me.Zed1.TabIndex = 1
        Me.Zed1.ZoomButtons = System.Windows.Forms.MouseButtons.Left
        Me.Zed1.ZoomButtons2 = System.Windows.Forms.MouseButtons.None
        Me.Zed1.ZoomModifierKeys = System.Windows.Forms.Keys.None
        Me.Zed1.ZoomModifierKeys2 = System.Windows.Forms.Keys.None
        Me.Zed1.ZoomStepFraction = 0.1
        '
        'XPTable
        '
        Me.XPTable.ColumnModel = Me.ColumnModel1
        Me.XPTable.Location = New System.Drawing.Point(8, 279)
        Me.XPTable.Name = "XPTable"
        Me.XPTable.Size = New System.Drawing.Size(756, 255)
        Me.XPTable.TabIndex = 0
        Me.XPTable.TableModel = Me.TableModel1
        Me.XPTable.Text = "Table1"
        '
        'frmSplashTracker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSplashTracker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auction Listing Statistics"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.XPTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents XPTable As XPTable.Models.Table
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents Zed1 As ZedGraph.ZedGraphControl
    Friend WithEvents btnTimeofDay As System.Windows.Forms.Button
    Friend WithEvents btnDayOfWeek As System.Windows.Forms.Button
    Friend WithEvents Zed2 As ZedGraph.ZedGraphControl
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
End Class
