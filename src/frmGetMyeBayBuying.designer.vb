<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetMyeBayBuying
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents XPWon As XPTable.Models.Table
    Friend WithEvents XPLost As XPTable.Models.Table
    Friend WithEvents ColumnModel1 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel1 As XPTable.Models.TableModel
    Friend WithEvents ColumnModel2 As XPTable.Models.ColumnModel
    Friend WithEvents ColumnModel3 As XPTable.Models.ColumnModel
    Friend WithEvents ColumnModel4 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel2 As XPTable.Models.TableModel
    Friend WithEvents TableModel3 As XPTable.Models.TableModel
    Friend WithEvents TableModel4 As XPTable.Models.TableModel
    Friend WithEvents XPWatch As XPTable.Models.Table
    Friend WithEvents XPBid As XPTable.Models.Table
    Friend WithEvents ColumnModel5 As XPTable.Models.ColumnModel
    Friend WithEvents TableModel5 As XPTable.Models.TableModel
    Friend WithEvents btnSellRefresh As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGetMyeBayBuying))
        Me.XPWon = New XPTable.Models.Table
        Me.ColumnModel1 = New XPTable.Models.ColumnModel
        Me.TableModel1 = New XPTable.Models.TableModel
        Me.XPLost = New XPTable.Models.Table
        Me.ColumnModel2 = New XPTable.Models.ColumnModel
        Me.TableModel2 = New XPTable.Models.TableModel
        Me.XPWatch = New XPTable.Models.Table
        Me.ColumnModel3 = New XPTable.Models.ColumnModel
        Me.TableModel3 = New XPTable.Models.TableModel
        Me.XPBid = New XPTable.Models.Table
        Me.ColumnModel4 = New XPTable.Models.ColumnModel
        Me.TableModel4 = New XPTable.Models.TableModel
        Me.ColumnModel5 = New XPTable.Models.ColumnModel
        Me.TableModel5 = New XPTable.Models.TableModel
        Me.btnSellRefresh = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.XPWon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XPLost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XPWatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XPBid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XPWon
        '
        Me.XPWon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPWon.ColumnModel = Me.ColumnModel1
        Me.XPWon.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPWon.FullRowSelect = True
        Me.XPWon.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPWon.Location = New System.Drawing.Point(6, 51)
        Me.XPWon.Name = "XPWon"
        Me.XPWon.Size = New System.Drawing.Size(500, 300)
        Me.XPWon.TabIndex = 0
        Me.XPWon.TableModel = Me.TableModel1
        Me.XPWon.Text = "Table1"
        '
        'XPLost
        '
        Me.XPLost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPLost.ColumnModel = Me.ColumnModel2
        Me.XPLost.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPLost.FullRowSelect = True
        Me.XPLost.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPLost.Location = New System.Drawing.Point(512, 51)
        Me.XPLost.Name = "XPLost"
        Me.XPLost.Size = New System.Drawing.Size(500, 300)
        Me.XPLost.TabIndex = 1
        Me.XPLost.TableModel = Me.TableModel2
        Me.XPLost.Text = "Table2"
        '
        'XPWatch
        '
        Me.XPWatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPWatch.ColumnModel = Me.ColumnModel3
        Me.XPWatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPWatch.FullRowSelect = True
        Me.XPWatch.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPWatch.Location = New System.Drawing.Point(6, 377)
        Me.XPWatch.Name = "XPWatch"
        Me.XPWatch.Size = New System.Drawing.Size(500, 300)
        Me.XPWatch.TabIndex = 2
        Me.XPWatch.TableModel = Me.TableModel3
        Me.XPWatch.Text = "Table3"
        '
        'XPBid
        '
        Me.XPBid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XPBid.ColumnModel = Me.ColumnModel4
        Me.XPBid.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPBid.FullRowSelect = True
        Me.XPBid.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPBid.Location = New System.Drawing.Point(512, 377)
        Me.XPBid.Name = "XPBid"
        Me.XPBid.Size = New System.Drawing.Size(500, 300)
        Me.XPBid.TabIndex = 3
        Me.XPBid.TableModel = Me.TableModel4
        Me.XPBid.Text = "Table4"
        '
        'btnSellRefresh
        '
        Me.btnSellRefresh.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSellRefresh.Location = New System.Drawing.Point(920, 682)
        Me.btnSellRefresh.Name = "btnSellRefresh"
        Me.btnSellRefresh.Size = New System.Drawing.Size(84, 40)
        Me.btnSellRefresh.TabIndex = 5
        Me.btnSellRefresh.Text = "Refresh"
        Me.btnSellRefresh.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(498, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Won Items"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(514, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(498, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Lost Items"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 354)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(498, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Watch Items"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(514, 354)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(498, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Bidding Items"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmGetMyeBayBuying
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Orchid
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSellRefresh)
        Me.Controls.Add(Me.XPBid)
        Me.Controls.Add(Me.XPWatch)
        Me.Controls.Add(Me.XPLost)
        Me.Controls.Add(Me.XPWon)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGetMyeBayBuying"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "eBay Buying Summary"
        CType(Me.XPWon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XPLost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XPWatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XPBid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
