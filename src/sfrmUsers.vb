' Lists every row of the Users table in an XPTable grid and highlights the current user's row. On
' load the column layout is built first and the rows filled after it; once the new-user dialog
' closes, only the rows are rebuilt, so the list shows any user just added.
Imports XPTable

Public Class sfrmUsers
    Private Sub InitializeTable()

        ' Clearing first means a repeated run starts from an empty column set instead of adding
        ' the five columns again.
        Me.XPTable.ColumnModel.Columns.Clear()

        ' set the header renderer to be the GradientHeaderRenderer
        Dim hdrRender As XPTable.Renderers.GradientHeaderRenderer = New XPTable.Renderers.GradientHeaderRenderer
        Me.XPTable.HeaderRenderer = hdrRender

        Me.XPTable.BeginInit()

        ' Column order must match CellContents in RedoTable: check box, image, then UserId,
        ' UserName and Site.
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.CheckBoxColumn("", 20, False))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Image", 20, False)) 'The Image File Column

        'The Data Columns
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("UserId", 50, True))

        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("UserName", 250, True))

        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Site", 50, True))


        ' set the default font for the table
        Me.TableModel1.Table.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)

        ' set the background and alternating bg colors
        Me.TableModel1.Table.BackColor = Color.Azure
        Me.TableModel1.Table.AlternatingRowColor = Color.LightCyan

        ' set the foreground of the table
        Me.TableModel1.Table.ForeColor = Color.Black

        ' set the row height
        Me.TableModel1.RowHeight = 15

        Me.XPTable.EditStartAction = Global.XPTable.Editors.EditStartAction.None

        Me.XPTable.EndInit()

    End Sub
    Private Sub RedoTable()
        Me.XPTable.TableModel.Rows.Clear()

        Dim Rst As New ADODB.Recordset
        Rst.ActiveConnection = cnn
        Rst.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Dim Sql As String = "Select * from Users"
        Rst.Open(Sql)

        Dim row As XPTable.Models.Row
        While Not Rst.EOF

            Dim CellContents() As String = New String() {"", "", CStr(Rst.Fields("UserId").Value), CStr(Rst.Fields("UserName").Value), CStr(Rst.Fields("SiteId").Value)}

            row = New XPTable.Models.Row(CellContents)
            Me.XPTable.TableModel.Rows.Add(row)

            ' The UserId cell is compared as text with CurrentUserID; Rows.Count - 1 picks the row
            ' just appended, so only the current user's row turns Coral.
            If CellContents(2) = CurrentUserID Then
                Me.TableModel1.Rows(TableModel1.Rows.Count - 1).BackColor = System.Drawing.Color.Coral
            End If


            Rst.MoveNext()

        End While
        Rst.Close()

    End Sub
    Private Sub sfrmUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeTable()
        RedoTable()

    End Sub

    Private Sub btnAddNewUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewUser.Click
        Dim frm As New frmNewUser
        frm.KeepCurrentUser = True

        ' ShowDialog blocks until the form closes, so RedoTable then rereads the Users table,
        ' including any row the dialog added.
        frm.ShowDialog()
        RedoTable()
    End Sub
End Class
