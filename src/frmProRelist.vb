''' <summary>
''' A form that gathers item IDs through AddItem, builds a ten-column table on load, and fills it
''' from the recordset held in RS. RedoTable walks RS to its end and passes each record to
''' UpdateRow. UpdateRow formats one record into a string array and adds or replaces a row only for
''' ended listings that did not sell. RS must already be open before RedoTable is called, and
''' RedoTable closes it when it finishes.
''' </summary>
Public Class frmProRelist
    Private RS As ADODB.Recordset
    Private ItemCol As New Collection
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Public Sub AddItem(ByVal ItemId As String)
        ' Collection.Add is given no key here, so the same ID can be stored more than once.
        ItemCol.Add(ItemId)
    End Sub
    Private Sub InitializeTable()
        ' BeginInit and EndInit bracket the column and style setup so the table applies it as one
        ' batch.
        XPTable.BeginInit()
        '
        'Columns
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.CheckBoxColumn("P", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Status", 20, False))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemId", 20, False))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 350, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("List Type", 50, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Duration", 50, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("StartPrice", 50, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("BIN Price", 75, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Reserve", 50, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.CheckBoxColumn("Best Offer", 50, True))

        '
        'Table settings
        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        TableModel1.RowHeight = 25
        XPTable.EditStartAction = Global.XPTable.Editors.EditStartAction.CustomKey
        XPTable.EndInit()
    End Sub

    Private Sub frmProRelist_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeTable()
    End Sub
    Private Sub LoadItems()
        Dim Item As String

        For Each Item In ItemCol
        Next


    End Sub
    Private Sub UpdateRow(ByVal RS As ADODB.Recordset)

        Dim i As Integer = 0
        Dim Data(11) As String, nc As Single = 0, nl As Single = 0

        ' EndUpdate sits in Finally, so the table resumes drawing even if reading a field throws.
        XPTable.BeginUpdate()
        Try
        Data(0) = ""
        Data(1) = ""
        Data(2) = RS.Fields("ListingID").Value
        Data(3) = RS.Fields("Title").Value

        ' A zero current price shows the start price instead. For example, a StartPrice of 9.5
        ' shows the currency string followed by "9.50".
        If RS.Fields("CurrentPrice").Value = 0 Then
            Data(4) = CurrencyString(RS.Fields("CurrencyId").Value) & Format(RS.Fields("StartPrice").Value, "0.00")
        Else
            Data(4) = CurrencyString(RS.Fields("CurrencyId").Value) & Format(RS.Fields("CurrentPrice").Value, "0.00")
        End If

        Data(5) = RS.Fields("QuantitySold").Value
        Data(6) = RS.Fields("BidCount").Value

        Data(7) = GetTimeDiff(RS.Fields("EndTime").Value)
        Data(8) = RS.Fields("MessageCount").Value
        Data(9) = RS.Fields("WatchCount").Value
        ' This is the number of minutes until EndTime, padded to six digits. For example, 90
        ' minutes gives "000090", and an end time in the past gets a leading minus sign.
        Data(11) = Format(DateDiff(DateInterval.Minute, Now, CDate(RS.Fields("EndTime").Value)), "000000")
        ' A row is kept only when GetTimeDiff reports "Ended" and there were no bids, a zero
        ' current price, or a current price below a positive reserve.
        If (Data(7) = "Ended") AndAlso ((RS.Fields("BidCount").Value = 0) Or (RS.Fields("CurrentPrice").Value = 0) Or (RS.Fields("CurrentPrice").Value < RS.Fields("reserveprice").Value And RS.Fields("reserveprice").Value > 0)) Then

            Dim Found As Boolean
            Dim nr As New XPTable.Models.Row(Data)
            Found = False
            Dim n As Integer
            ' Matching on the ItemId column (index 2) lets a listing already shown be replaced
            ' rather than added twice.
            For n = 0 To XPTable.RowCount - 1
                If TableModel1(n, 2).Text = Data(2) Then
                    Found = True
                    Exit For
                End If
            Next
            If Not Found Then
                TableModel1.Rows.Add(nr)
                i = TableModel1.Rows.Count - 1
            Else
                i = n
                ' Removing and then inserting at the same index keeps the row in its old position.
                TableModel1.Rows.RemoveAt(n)
                TableModel1.Rows.Insert(n, nr)
            End If
        End If
        Finally
            XPTable.EndUpdate()
        End Try

    End Sub


    Private Sub RedoTable()
        Try
            ' The loop reads the recordset forward only. Finally closes RS even if UpdateRow
            ' throws, so RS must be reopened before another pass.
            Do Until RS.EOF
                UpdateRow(RS)
                RS.MoveNext()
            Loop
        Finally
            RS.Close()
        End Try
    End Sub


End Class
