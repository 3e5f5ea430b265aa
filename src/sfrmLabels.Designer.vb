<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sfrmLabels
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
        Me.tlp1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cboLabelNames = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLabelsPerPage = New System.Windows.Forms.TextBox()
        Me.txtLabelsX = New System.Windows.Forms.TextBox()
        Me.txtLabelsY = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLabelWidth = New System.Windows.Forms.TextBox()
        Me.txtLabelHeight = New System.Windows.Forms.TextBox()
        Me.txtMarginLeft = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMarginTop = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtLabelXGap = New System.Windows.Forms.TextBox()
        Me.txtLabelYGap = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboPaperSize = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chkPrintDetails = New System.Windows.Forms.CheckBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.tlp2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAddNew = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.tlp1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.tlp2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlp1
        '
        Me.tlp1.BackColor = System.Drawing.Color.White
        Me.tlp1.ColumnCount = 5
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlp1.Controls.Add(Me.cboLabelNames, 1, 1)
        Me.tlp1.Controls.Add(Me.Label1, 2, 0)
        Me.tlp1.Controls.Add(Me.Label2, 0, 2)
        Me.tlp1.Controls.Add(Me.Label4, 0, 4)
        Me.tlp1.Controls.Add(Me.Label6, 2, 2)
        Me.tlp1.Controls.Add(Me.txtLabelsPerPage, 1, 2)
        Me.tlp1.Controls.Add(Me.txtLabelsX, 3, 2)
        Me.tlp1.Controls.Add(Me.txtLabelsY, 4, 2)
        Me.tlp1.Controls.Add(Me.Label3, 0, 5)
        Me.tlp1.Controls.Add(Me.Label5, 2, 4)
        Me.tlp1.Controls.Add(Me.txtLabelWidth, 1, 4)
        Me.tlp1.Controls.Add(Me.txtLabelHeight, 3, 4)
        Me.tlp1.Controls.Add(Me.txtMarginLeft, 1, 5)
        Me.tlp1.Controls.Add(Me.Label7, 2, 5)
        Me.tlp1.Controls.Add(Me.txtMarginTop, 3, 5)
        Me.tlp1.Controls.Add(Me.Label8, 0, 6)
        Me.tlp1.Controls.Add(Me.txtLabelXGap, 1, 6)
        Me.tlp1.Controls.Add(Me.txtLabelYGap, 3, 6)
        Me.tlp1.Controls.Add(Me.Label9, 2, 6)
        Me.tlp1.Controls.Add(Me.Label10, 0, 8)
        Me.tlp1.Controls.Add(Me.cboPaperSize, 3, 8)
        Me.tlp1.Controls.Add(Me.Label11, 2, 8)
        Me.tlp1.Controls.Add(Me.chkPrintDetails, 1, 8)
        Me.tlp1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp1.Location = New System.Drawing.Point(0, 0)
        Me.tlp1.Name = "tlp1"
        Me.tlp1.RowCount = 10
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlp1.Size = New System.Drawing.Size(514, 270)
        Me.tlp1.TabIndex = 0
        '
        'cboLabelNames
        '
        Me.tlp1.SetColumnSpan(Me.cboLabelNames, 3)
        Me.cboLabelNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLabelNames.FormattingEnabled = True
        Me.cboLabelNames.Location = New System.Drawing.Point(105, 30)
        Me.cboLabelNames.Name = "cboLabelNames"
        Me.cboLabelNames.Size = New System.Drawing.Size(300, 21)
        Me.cboLabelNames.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(217, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Current Labels"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Labels per page"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(35, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Label Width"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(224, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Labels X and Y"
        '
        'txtLabelsPerPage
        '
        Me.txtLabelsPerPage.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLabelsPerPage.Location = New System.Drawing.Point(105, 57)
        Me.txtLabelsPerPage.Name = "txtLabelsPerPage"
        Me.txtLabelsPerPage.Size = New System.Drawing.Size(51, 20)
        Me.txtLabelsPerPage.TabIndex = 7
        '
        'txtLabelsX
        '
        Me.txtLabelsX.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLabelsX.Location = New System.Drawing.Point(309, 57)
        Me.txtLabelsX.Name = "txtLabelsX"
        Me.txtLabelsX.Size = New System.Drawing.Size(51, 20)
        Me.txtLabelsX.TabIndex = 8
        '
        'txtLabelsY
        '
        Me.txtLabelsY.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLabelsY.Location = New System.Drawing.Point(411, 57)
        Me.txtLabelsY.Name = "txtLabelsY"
        Me.txtLabelsY.Size = New System.Drawing.Size(51, 20)
        Me.txtLabelsY.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(39, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Margin Left"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(236, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Label Height"
        '
        'txtLabelWidth
        '
        Me.txtLabelWidth.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLabelWidth.Location = New System.Drawing.Point(105, 111)
        Me.txtLabelWidth.Name = "txtLabelWidth"
        Me.txtLabelWidth.Size = New System.Drawing.Size(51, 20)
        Me.txtLabelWidth.TabIndex = 10
        '
        'txtLabelHeight
        '
        Me.txtLabelHeight.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLabelHeight.Location = New System.Drawing.Point(309, 111)
        Me.txtLabelHeight.Name = "txtLabelHeight"
        Me.txtLabelHeight.Size = New System.Drawing.Size(51, 20)
        Me.txtLabelHeight.TabIndex = 11
        '
        'txtMarginLeft
        '
        Me.txtMarginLeft.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtMarginLeft.Location = New System.Drawing.Point(105, 138)
        Me.txtMarginLeft.Name = "txtMarginLeft"
        Me.txtMarginLeft.Size = New System.Drawing.Size(51, 20)
        Me.txtMarginLeft.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(242, 142)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Margin Top"
        '
        'txtMarginTop
        '
        Me.txtMarginTop.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtMarginTop.Location = New System.Drawing.Point(309, 138)
        Me.txtMarginTop.Name = "txtMarginTop"
        Me.txtMarginTop.Size = New System.Drawing.Size(51, 20)
        Me.txtMarginTop.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(33, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Label X Gap"
        '
        'txtLabelXGap
        '
        Me.txtLabelXGap.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLabelXGap.Location = New System.Drawing.Point(105, 165)
        Me.txtLabelXGap.Name = "txtLabelXGap"
        Me.txtLabelXGap.Size = New System.Drawing.Size(51, 20)
        Me.txtLabelXGap.TabIndex = 16
        '
        'txtLabelYGap
        '
        Me.txtLabelYGap.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLabelYGap.Location = New System.Drawing.Point(309, 165)
        Me.txtLabelYGap.Name = "txtLabelYGap"
        Me.txtLabelYGap.Size = New System.Drawing.Size(51, 20)
        Me.txtLabelYGap.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(237, 169)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Label Y Gap"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(36, 223)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Print Details"
        '
        'cboPaperSize
        '
        Me.cboPaperSize.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cboPaperSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaperSize.FormattingEnabled = True
        Me.cboPaperSize.Items.AddRange(New Object() {"A4", "Letter"})
        Me.cboPaperSize.Location = New System.Drawing.Point(309, 219)
        Me.cboPaperSize.Name = "cboPaperSize"
        Me.cboPaperSize.Size = New System.Drawing.Size(89, 21)
        Me.cboPaperSize.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(245, 223)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Paper Size"
        '
        'chkPrintDetails
        '
        Me.chkPrintDetails.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkPrintDetails.AutoSize = True
        Me.chkPrintDetails.Location = New System.Drawing.Point(105, 222)
        Me.chkPrintDetails.Name = "chkPrintDetails"
        Me.chkPrintDetails.Size = New System.Drawing.Size(15, 14)
        Me.chkPrintDetails.TabIndex = 23
        Me.chkPrintDetails.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.PowderBlue
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tlp1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.tlp2)
        Me.SplitContainer1.Size = New System.Drawing.Size(516, 344)
        Me.SplitContainer1.SplitterDistance = 272
        Me.SplitContainer1.TabIndex = 1
        '
        'tlp2
        '
        Me.tlp2.BackColor = System.Drawing.Color.White
        Me.tlp2.ColumnCount = 5
        Me.tlp2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlp2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlp2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlp2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlp2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlp2.Controls.Add(Me.btnEdit, 4, 1)
        Me.tlp2.Controls.Add(Me.btnAddNew, 3, 1)
        Me.tlp2.Controls.Add(Me.btnCancel, 1, 1)
        Me.tlp2.Controls.Add(Me.btnSave, 2, 1)
        Me.tlp2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp2.Location = New System.Drawing.Point(0, 0)
        Me.tlp2.Name = "tlp2"
        Me.tlp2.RowCount = 3
        Me.tlp2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlp2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlp2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlp2.Size = New System.Drawing.Size(514, 66)
        Me.tlp2.TabIndex = 0
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(411, 25)
        Me.btnEdit.Name = "btnEdit"
        Me.tlp2.SetRowSpan(Me.btnEdit, 2)
        Me.btnEdit.Size = New System.Drawing.Size(75, 31)
        Me.btnEdit.TabIndex = 0
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnAddNew
        '
        Me.btnAddNew.Location = New System.Drawing.Point(309, 25)
        Me.btnAddNew.Name = "btnAddNew"
        Me.tlp2.SetRowSpan(Me.btnAddNew, 2)
        Me.btnAddNew.Size = New System.Drawing.Size(75, 31)
        Me.btnAddNew.TabIndex = 1
        Me.btnAddNew.Text = "Add New"
        Me.btnAddNew.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(105, 25)
        Me.btnCancel.Name = "btnCancel"
        Me.tlp2.SetRowSpan(Me.btnCancel, 2)
        Me.btnCancel.Size = New System.Drawing.Size(75, 31)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(207, 25)
        Me.btnSave.Name = "btnSave"
        Me.tlp2.SetRowSpan(Me.btnSave, 2)
        Me.btnSave.Size = New System.Drawing.Size(75, 31)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'sfrmLabels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 344)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "sfrmLabels"
        Me.Text = "sfrmLabels"
        Me.tlp1.ResumeLayout(False)
        Me.tlp1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.tlp2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlp1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLabelHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtLabelWidth As System.Windows.Forms.TextBox
    Friend WithEvents cboLabelNames As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLabelsPerPage As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtLabelsX As System.Windows.Forms.TextBox
    Friend WithEvents txtLabelsY As System.Windows.Forms.TextBox
    Friend WithEvents txtMarginLeft As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMarginTop As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtLabelXGap As System.Windows.Forms.TextBox
    Friend WithEvents txtLabelYGap As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents tlp2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnAddNew As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents cboPaperSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkPrintDetails As System.Windows.Forms.CheckBox
End Class
