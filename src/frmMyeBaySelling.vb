' Sets up a form that shows item rows in an XPTable grid. On load it applies the shared skin,
' installs a gradient header renderer, and then builds the nine columns and row colours. No rows
' are filled here.
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Call
Imports eBay.Service.Core.Soap
Imports XPTable.Models
Imports XPTable.Editors
Imports ADODB
Imports Microsoft.Win32

Public Class frmMyeBaySelling
    Public Context As ApiContext
    Private Sub InitializeTable()


        ' BeginInit and EndInit wrap the column and colour changes so the table lays itself out
        ' once, at EndInit, rather than after each change.
        XPTable.BeginInit()
        'Columns 
        XPTable.ColumnModel.Columns.Add(New TextColumn("ItemID", 50, False))
        ' Column order fixes each cell's index, so any row added later must give its cells in this
        ' same order.
        XPTable.ColumnModel.Columns.Add(New TextColumn("Title", 300, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Price", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Temp", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Bids", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("TimeLeft", 75, True))
        XPTable.ColumnModel.Columns.Add(New CheckBoxColumn("Best Offer", 20, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("WatchCount", 75, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("QCount", 75, True))

        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black


        XPTable.EndInit()

    End Sub

    Private Sub frmMyeBaySelling_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cSkinForm.SkinForm(Me)
        Dim gradientRenderer As XPTable.Renderers.GradientHeaderRenderer
        Dim headerRenderer As New XPTable.Renderers.XPHeaderRenderer
        gradientRenderer = New XPTable.Renderers.GradientHeaderRenderer
        ' The renderer is set before InitializeTable, so the columns added there are drawn with
        ' the gradient header from the start.
        XPTable.HeaderRenderer = gradientRenderer

        ' Load fires once per form instance, so the columns are added only once.
        InitializeTable()

     End Sub


End Class
