Partial Class frmTest
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents XPWatch As XPTable.Models.Table
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents clmItemID As XPTable.Models.TextColumn
    Friend WithEvents clmTitle As XPTable.Models.TextColumn
    Friend WithEvents clmFeedback As XPTable.Models.ImageColumn
    Friend WithEvents clmAction As XPTable.Models.ComboBoxColumn
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Html1 As Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
    Friend WithEvents Button2 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.XPWatch = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.clmItemID = New XPTable.Models.TextColumn
        Me.clmTitle = New XPTable.Models.TextColumn
        Me.clmFeedback = New XPTable.Models.ImageColumn
        Me.clmAction = New XPTable.Models.ComboBoxColumn
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.Html1 = New Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        CType(Me.XPWatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XPWatch
        '
        Me.XPWatch.ColumnModel = Me.ColumnModel1
        Me.XPWatch.Location = New System.Drawing.Point(34, 6)
        Me.XPWatch.Name = "XPWatch"
        Me.XPWatch.Size = New System.Drawing.Size(586, 86)
        Me.XPWatch.TabIndex = 0
        Me.XPWatch.TableModel = Me.TableModel1
        Me.XPWatch.Text = "Table1"
        '
        'ColumnModel1
        '
        Me.ColumnModel1.Columns.AddRange(New XPTable.Models.Column() {Me.clmItemID, Me.clmTitle, Me.clmFeedback, Me.clmAction})
        '
        'clmItemID
        '
        Me.clmItemID.Text = "ItemID"
        Me.clmItemID.Visible = False
        '
        'clmTitle
        '
        Me.clmTitle.Text = "Title"
        Me.clmTitle.Width = 250
        '
        'clmFeedback
        '
        Me.clmFeedback.Text = "Feedback"
        '
        'clmAction
        '
        Me.clmAction.Text = "Action"
        '
        'Html1
        '
        Me.Html1.InnerText = Nothing
        Me.Html1.Location = New System.Drawing.Point(30, 100)
        Me.Html1.Name = "Html1"
        Me.Html1.NavigateAction = Microsoft.ConsultingServices.HtmlEditor.NavigateActionOption.None
        Me.Html1.ScrollBars = Microsoft.ConsultingServices.HtmlEditor.DisplayScrollBarOption.Auto
        Me.Html1.Size = New System.Drawing.Size(602, 252)
        Me.Html1.TabIndex = 1
        Me.Html1.ToolbarDock = System.Windows.Forms.DockStyle.Bottom
        Me.Html1.ToolbarVisible = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(26, 362)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(612, 136)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = "TextBox1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(714, 288)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 34)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Button1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(666, 166)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(44, 42)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Button2"
        '
        'frmTest
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(898, 510)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Html1)
        Me.Controls.Add(Me.XPWatch)
        Me.Name = "frmTest"
        Me.Text = "frmTest"
        CType(Me.XPWatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
