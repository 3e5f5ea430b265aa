Partial Class frmSelectPictures24
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'This call is required by the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectPictures24))
        Me.lblSelectedFolder = New System.Windows.Forms.Label
        Me.btnSelectFolder = New System.Windows.Forms.Button
        Me.pnlPics = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblPage = New System.Windows.Forms.Label
        Me.btnPreviousPage = New System.Windows.Forms.Button
        Me.btnNextPage = New System.Windows.Forms.Button
        Me.lblDragPics = New System.Windows.Forms.Label
        Me.lblClickPics = New System.Windows.Forms.Label
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.fpnl1 = New System.Windows.Forms.FlowLayoutPanel
        Me.CtlSelectPicture1 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture2 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture3 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture4 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture5 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture6 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture7 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture8 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture9 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture10 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture11 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture12 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture13 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture14 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture15 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture16 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture17 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture18 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture19 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture20 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture21 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture22 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture23 = New DalriRa.ctlSelectPicture
        Me.CtlSelectPicture24 = New DalriRa.ctlSelectPicture
        Me.fpnl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSelectedFolder
        '
        Me.lblSelectedFolder.Location = New System.Drawing.Point(18, 628)
        Me.lblSelectedFolder.Name = "lblSelectedFolder"
        Me.lblSelectedFolder.Size = New System.Drawing.Size(183, 42)
        Me.lblSelectedFolder.TabIndex = 1
        Me.lblSelectedFolder.Text = "None Selected"
        '
        'btnSelectFolder
        '
        Me.btnSelectFolder.Location = New System.Drawing.Point(21, 602)
        Me.btnSelectFolder.Name = "btnSelectFolder"
        Me.btnSelectFolder.Size = New System.Drawing.Size(155, 23)
        Me.btnSelectFolder.TabIndex = 0
        Me.btnSelectFolder.Text = "Select Folder"
        Me.btnSelectFolder.UseVisualStyleBackColor = True
        '
        'pnlPics
        '
        Me.pnlPics.BackColor = System.Drawing.Color.CornflowerBlue
        Me.pnlPics.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPics.Location = New System.Drawing.Point(161, 40)
        Me.pnlPics.Name = "pnlPics"
        Me.pnlPics.Size = New System.Drawing.Size(604, 542)
        Me.pnlPics.TabIndex = 77
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(674, 602)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(91, 40)
        Me.btnOK.TabIndex = 79
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(576, 602)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(91, 40)
        Me.btnCancel.TabIndex = 80
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblPage
        '
        Me.lblPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage.Location = New System.Drawing.Point(396, 668)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Size = New System.Drawing.Size(116, 41)
        Me.lblPage.TabIndex = 81
        Me.lblPage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPreviousPage
        '
        Me.btnPreviousPage.Image = My.Resources.Resources.navigate_left2
        Me.btnPreviousPage.Location = New System.Drawing.Point(315, 602)
        Me.btnPreviousPage.Name = "btnPreviousPage"
        Me.btnPreviousPage.Size = New System.Drawing.Size(75, 40)
        Me.btnPreviousPage.TabIndex = 83
        Me.btnPreviousPage.UseVisualStyleBackColor = True
        '
        'btnNextPage
        '
        Me.btnNextPage.Image = My.Resources.Resources.navigate_right2
        Me.btnNextPage.Location = New System.Drawing.Point(437, 602)
        Me.btnNextPage.Name = "btnNextPage"
        Me.btnNextPage.Size = New System.Drawing.Size(75, 40)
        Me.btnNextPage.TabIndex = 82
        Me.btnNextPage.UseVisualStyleBackColor = True
        '
        'lblDragPics
        '
        Me.lblDragPics.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDragPics.Location = New System.Drawing.Point(136, 8)
        Me.lblDragPics.Name = "lblDragPics"
        Me.lblDragPics.Size = New System.Drawing.Size(626, 33)
        Me.lblDragPics.TabIndex = 84
        Me.lblDragPics.Text = "Select pictures by dragging into boxes on the left"
        Me.lblDragPics.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClickPics
        '
        Me.lblClickPics.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClickPics.Location = New System.Drawing.Point(139, 9)
        Me.lblClickPics.Name = "lblClickPics"
        Me.lblClickPics.Size = New System.Drawing.Size(626, 33)
        Me.lblClickPics.TabIndex = 85
        Me.lblClickPics.Text = "Click on a  Picture to select"
        Me.lblClickPics.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fpnl1
        '
        Me.fpnl1.AutoScroll = True
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture1)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture2)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture3)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture4)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture5)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture6)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture7)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture8)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture9)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture10)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture11)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture12)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture13)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture14)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture15)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture16)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture17)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture18)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture19)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture20)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture21)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture22)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture23)
        Me.fpnl1.Controls.Add(Me.CtlSelectPicture24)
        Me.fpnl1.Location = New System.Drawing.Point(0, 40)
        Me.fpnl1.Name = "fpnl1"
        Me.fpnl1.Size = New System.Drawing.Size(155, 541)
        Me.fpnl1.TabIndex = 86
        '
        'CtlSelectPicture1
        '
        Me.CtlSelectPicture1.Location = New System.Drawing.Point(3, 3)
        Me.CtlSelectPicture1.Name = "CtlSelectPicture1"
        Me.CtlSelectPicture1.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture1.TabIndex = 0
        '
        'CtlSelectPicture2
        '
        Me.CtlSelectPicture2.Location = New System.Drawing.Point(3, 98)
        Me.CtlSelectPicture2.Name = "CtlSelectPicture2"
        Me.CtlSelectPicture2.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture2.TabIndex = 1
        '
        'CtlSelectPicture3
        '
        Me.CtlSelectPicture3.Location = New System.Drawing.Point(3, 193)
        Me.CtlSelectPicture3.Name = "CtlSelectPicture3"
        Me.CtlSelectPicture3.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture3.TabIndex = 2
        '
        'CtlSelectPicture4
        '
        Me.CtlSelectPicture4.Location = New System.Drawing.Point(3, 288)
        Me.CtlSelectPicture4.Name = "CtlSelectPicture4"
        Me.CtlSelectPicture4.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture4.TabIndex = 3
        '
        'CtlSelectPicture5
        '
        Me.CtlSelectPicture5.Location = New System.Drawing.Point(3, 383)
        Me.CtlSelectPicture5.Name = "CtlSelectPicture5"
        Me.CtlSelectPicture5.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture5.TabIndex = 4
        '
        'CtlSelectPicture6
        '
        Me.CtlSelectPicture6.Location = New System.Drawing.Point(3, 478)
        Me.CtlSelectPicture6.Name = "CtlSelectPicture6"
        Me.CtlSelectPicture6.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture6.TabIndex = 5
        '
        'CtlSelectPicture7
        '
        Me.CtlSelectPicture7.Location = New System.Drawing.Point(3, 573)
        Me.CtlSelectPicture7.Name = "CtlSelectPicture7"
        Me.CtlSelectPicture7.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture7.TabIndex = 6
        '
        'CtlSelectPicture8
        '
        Me.CtlSelectPicture8.Location = New System.Drawing.Point(3, 668)
        Me.CtlSelectPicture8.Name = "CtlSelectPicture8"
        Me.CtlSelectPicture8.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture8.TabIndex = 7
        '
        'CtlSelectPicture9
        '
        Me.CtlSelectPicture9.Location = New System.Drawing.Point(3, 763)
        Me.CtlSelectPicture9.Name = "CtlSelectPicture9"
        Me.CtlSelectPicture9.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture9.TabIndex = 8
        '
        'CtlSelectPicture10
        '
        Me.CtlSelectPicture10.Location = New System.Drawing.Point(3, 858)
        Me.CtlSelectPicture10.Name = "CtlSelectPicture10"
        Me.CtlSelectPicture10.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture10.TabIndex = 9
        '
        'CtlSelectPicture11
        '
        Me.CtlSelectPicture11.Location = New System.Drawing.Point(3, 953)
        Me.CtlSelectPicture11.Name = "CtlSelectPicture11"
        Me.CtlSelectPicture11.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture11.TabIndex = 10
        '
        'CtlSelectPicture12
        '
        Me.CtlSelectPicture12.Location = New System.Drawing.Point(3, 1048)
        Me.CtlSelectPicture12.Name = "CtlSelectPicture12"
        Me.CtlSelectPicture12.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture12.TabIndex = 11
        '
        'CtlSelectPicture13
        '
        Me.CtlSelectPicture13.Location = New System.Drawing.Point(3, 1143)
        Me.CtlSelectPicture13.Name = "CtlSelectPicture13"
        Me.CtlSelectPicture13.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture13.TabIndex = 12
        '
        'CtlSelectPicture14
        '
        Me.CtlSelectPicture14.Location = New System.Drawing.Point(3, 1238)
        Me.CtlSelectPicture14.Name = "CtlSelectPicture14"
        Me.CtlSelectPicture14.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture14.TabIndex = 13
        '
        'CtlSelectPicture15
        '
        Me.CtlSelectPicture15.Location = New System.Drawing.Point(3, 1333)
        Me.CtlSelectPicture15.Name = "CtlSelectPicture15"
        Me.CtlSelectPicture15.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture15.TabIndex = 14
        '
        'CtlSelectPicture16
        '
        Me.CtlSelectPicture16.Location = New System.Drawing.Point(3, 1428)
        Me.CtlSelectPicture16.Name = "CtlSelectPicture16"
        Me.CtlSelectPicture16.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture16.TabIndex = 15
        '
        'CtlSelectPicture17
        '
        Me.CtlSelectPicture17.Location = New System.Drawing.Point(3, 1523)
        Me.CtlSelectPicture17.Name = "CtlSelectPicture17"
        Me.CtlSelectPicture17.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture17.TabIndex = 16
        '
        'CtlSelectPicture18
        '
        Me.CtlSelectPicture18.Location = New System.Drawing.Point(3, 1618)
        Me.CtlSelectPicture18.Name = "CtlSelectPicture18"
        Me.CtlSelectPicture18.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture18.TabIndex = 17
        '
        'CtlSelectPicture19
        '
        Me.CtlSelectPicture19.Location = New System.Drawing.Point(3, 1713)
        Me.CtlSelectPicture19.Name = "CtlSelectPicture19"
        Me.CtlSelectPicture19.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture19.TabIndex = 18
        '
        'CtlSelectPicture20
        '
        Me.CtlSelectPicture20.Location = New System.Drawing.Point(3, 1808)
        Me.CtlSelectPicture20.Name = "CtlSelectPicture20"
        Me.CtlSelectPicture20.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture20.TabIndex = 19
        '
        'CtlSelectPicture21
        '
        Me.CtlSelectPicture21.Location = New System.Drawing.Point(3, 1903)
        Me.CtlSelectPicture21.Name = "CtlSelectPicture21"
        Me.CtlSelectPicture21.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture21.TabIndex = 20
        '
        'CtlSelectPicture22
        '
        Me.CtlSelectPicture22.Location = New System.Drawing.Point(3, 1998)
        Me.CtlSelectPicture22.Name = "CtlSelectPicture22"
        Me.CtlSelectPicture22.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture22.TabIndex = 21
        '
        'CtlSelectPicture23
        '
        Me.CtlSelectPicture23.Location = New System.Drawing.Point(3, 2093)
        Me.CtlSelectPicture23.Name = "CtlSelectPicture23"
        Me.CtlSelectPicture23.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture23.TabIndex = 22
        '
        'CtlSelectPicture24
        '
        Me.CtlSelectPicture24.Location = New System.Drawing.Point(3, 2188)
        Me.CtlSelectPicture24.Name = "CtlSelectPicture24"
        Me.CtlSelectPicture24.Size = New System.Drawing.Size(129, 89)
        Me.CtlSelectPicture24.TabIndex = 23
        '
        'frmSelectPictures24
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(778, 655)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSelectedFolder)
        Me.Controls.Add(Me.fpnl1)
        Me.Controls.Add(Me.btnSelectFolder)
        Me.Controls.Add(Me.pnlPics)
        Me.Controls.Add(Me.lblClickPics)
        Me.Controls.Add(Me.lblDragPics)
        Me.Controls.Add(Me.btnPreviousPage)
        Me.Controls.Add(Me.btnNextPage)
        Me.Controls.Add(Me.lblPage)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSelectPictures24"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Pictures"
        Me.fpnl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
    Friend WithEvents btnSelect As Ctl3d.Ctl3dPushButton
    Friend WithEvents pnlPics As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblPage As System.Windows.Forms.Label
    Friend WithEvents btnNextPage As System.Windows.Forms.Button
    Friend WithEvents btnPreviousPage As System.Windows.Forms.Button
    Friend WithEvents lblDragPics As System.Windows.Forms.Label
    Friend WithEvents lblClickPics As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lblSelectedFolder As System.Windows.Forms.Label
    Friend WithEvents btnSelectFolder As System.Windows.Forms.Button
    Friend WithEvents fpnl1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents CtlSelectPicture1 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture2 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture3 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture4 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture5 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture6 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture7 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture8 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture9 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture10 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture11 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture12 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture13 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture14 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture15 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture16 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture17 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture18 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture19 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture20 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture21 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture22 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture23 As DalriRa.ctlSelectPicture
    Friend WithEvents CtlSelectPicture24 As DalriRa.ctlSelectPicture
End Class
