''' <summary>
''' The standard edition's list of unsold items: the UnsoldItems rows of the last month that the
''' selling status panel counts, newest end first.
''' </summary>
Public Class frmUnsoldItems
    Public Context As eBay.Service.Core.Sdk.ApiContext

    Private Sub InitializeTable()
        Me.XPTable.BeginInit()
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemId", 90, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 330, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("End Date", 90, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("High Bid", 70, True))
        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        TableModel1.RowHeight = 20
        Me.XPTable.EndInit()
    End Sub

    Private Sub RedoTable()
        Me.XPTable.TableModel.Rows.Clear()
        ' The same period as the panel's unsold count, so the list matches the number clicked.
        Dim cs As New cSellingCalls(-31)
        Dim rs As ADODB.Recordset = cs.GetUnSoldItems
        Me.XPTable.BeginUpdate()
        While Not rs.EOF
            Dim values(3) As String
            values(0) = rs.Fields("ListingID").Value
            values(1) = rs.Fields("Title").Value
            values(2) = Format(rs.Fields("EndTime").Value, "dd-MMM yy")
            values(3) = mSiteInfo.CurrencyString(rs.Fields("CurrencyId").Value) & Format(rs.Fields("CurrentPrice").Value, "0.00")
            TableModel1.Rows.Add(New XPTable.Models.Row(values))
            rs.MoveNext()
        End While
        rs.Close()
        Me.XPTable.EndUpdate()
    End Sub

    Private Sub frmUnsoldItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
        Me.XPTable.HeaderRenderer = New XPTable.Renderers.GradientHeaderRenderer
        InitializeTable()
        RedoTable()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
