' Lets the user choose, list or delete saved listing drafts kept in tblSavedListings. On load the
' form skins itself, builds the grid columns and fills one row for each saved listing whose
' bDeleted is false, newest first. Rows are limited to the current user unless chkShowFromAll is
' checked. OK and double-click store the chosen row's id in PreviousItemID and SavedItemId, then
' close. Deleting only writes bDeleted=True, and FillTable filters those rows out. The handlers
' find cells by column index (0 id, 8 Delete button, 9 checkbox), so the column order in
' InitializeTable must not change without updating them.
Imports XPTable.Models
Imports XPTable.Editors
Imports XPTable.Renderers
Imports XPTable.Sorting
Imports XPTable.Events
Imports eBay.Service.Core.Soap

Public Class frmLoadPreviousItem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passed on to cListVerifyItem when the List Item button is used.
    ''' </summary>
    Public context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Set only by OK or double-click, and is 0 when no row was selected; Cancel resets
    ''' PreviousItemID but leaves this value unchanged.
    ''' </summary>
    Public SavedItemId As Integer = 0
#Region " Windows Form Designer generated code "


#End Region


    Private Sub InitializeTable()
        Dim HR As GradientHeaderRenderer


        Dim i As Integer
        i = 0
        XPTable.BeginInit()
        ' Index 0 holds the saved listing id that every handler reads back as the record key.
        XPTable.ColumnModel.Columns.Add(New TextColumn("SavedItemid", 20, False))
        XPTable.ColumnModel.Columns.Add(New TextColumn("SKU", 40, True))

        XPTable.ColumnModel.Columns.Add(New TextColumn("Title", 300, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Auction/BIN", 85, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Duration", 60, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Start Pr.", 60, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Reserve", 60, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("BinPrice", 60, True))
        ' The Delete button sits at index 8, which XPTable_Click checks for.
        XPTable.ColumnModel.Columns.Add(New ButtonColumn("Delete", 60, True))
        ' The checkbox at index 9 marks rows for bulk delete.
        XPTable.ColumnModel.Columns.Add(New CheckBoxColumn("", 20, True))

        TableModel1.Table.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Regular)
        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        TableModel1.RowHeight = 25


        XPTable.EditStartAction = EditStartAction.CustomKey
        HR = New GradientHeaderRenderer()
        XPTable.HeaderRenderer = HR
        XPTable.EndInit()
    End Sub
    ''' <summary>
    ''' Rebuilds every row from the database; it runs on load, when chkShowFromAll changes and after
    ''' a bulk delete.
    ''' </summary>
    Private Sub FillTable()
        Dim sSQL As String
        Dim Rst As ADODB.Recordset
        Dim RstD As ADODB.Recordset
        Dim Row(9) As String
        Dim i As Integer = 0
        'fill table
        i = 0
        sSQL = "select * from tblSavedListings"
        ' For example, with CurrentUserID 5 the query becomes "select * from tblSavedListings
        ' where intUserID=5 and bDeleted=false order by intsavedlistingid desc".
        If chkShowFromAll.Checked = False Then
            sSQL = sSQL & " where intUserID=" & CurrentUserID.ToString
            sSQL = sSQL + " and bDeleted=false"
            sSQL = sSQL & " order by intsavedlistingid desc"
        Else
            sSQL = sSQL + " where bDeleted=false"
            sSQL = sSQL & " order by intsavedlistingid desc"
        End If
        ' Clearing first keeps a refresh from adding the same rows twice.
        XPTable.TableModel.Rows.Clear()
        XPTable.BeginUpdate()
        Rst = New ADODB.Recordset
        RstD = New ADODB.Recordset
        Rst.ActiveConnection = cnn
        RstD.ActiveConnection = cnn
        Rst.Open(sSQL)
        While Not Rst.EOF
            Row(0) = CStr(Rst.Fields("intSavedListingId").Value)
            Row(1) = Rst.Fields("txtSKU").Value.ToString
            Row(2) = RemoveDouble(CStr(Rst.Fields("txtItemTitle").Value))
            Row(3) = ""
            ' Only four listing types get a label; any other type leaves the column blank.
            If Rst.Fields("nvListingType").Value = ListingTypeCodeType.Chinese.ToString Then
                Row(3) = "Auction"
            ElseIf Rst.Fields("nvListingType").Value = ListingTypeCodeType.FixedPriceItem.ToString Then
                Row(3) = "Fixed Price"
            ElseIf Rst.Fields("nvListingType").Value = ListingTypeCodeType.Dutch.ToString Then
                Row(3) = "Dutch"
            ElseIf Rst.Fields("nvListingType").Value = ListingTypeCodeType.StoresFixedPrice.ToString Then
                Row(3) = "Stores Item"
            End If
            Row(4) = CStr(Rst.Fields("nvListingDuration").Value)
            Row(5) = CurrencyCodeString & Format(Rst.Fields("decStartPrice").Value, "0.00")
            ' Reserve and BIN prices may be null and then show "-". A value of 12.5 shows as the
            ' currency code followed by "12.50".
            If Rst.Fields("decReservePrice").Value IsNot System.DBNull.Value Then
                Row(6) = CurrencyCodeString & Format(Rst.Fields("decReservePrice").Value, "0.00")
            Else
                Row(6) = "-"
            End If
            If Rst.Fields("decBinPrice").Value IsNot System.DBNull.Value Then
                Row(7) = CurrencyCodeString & Format(Rst.Fields("decBinPrice").Value, "0.00")
            Else
                Row(7) = "-"
            End If
            ' Slots 0 to 8 are overwritten on each pass, so the reused array carries no stale
            ' values between rows.
            Row(8) = "Delete"
            Dim A As New XPTable.Models.Row(Row)
            TableModel1.RowHeight = 20
            TableModel1.Rows.Add(A)
            i = i + 1
            Rst.MoveNext()
        End While
        Rst.Close()
        XPTable.EndUpdate()
    End Sub
    Private Sub frmLoadPreviousItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
        InitializeTable()
        FillTable()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim sel As XPTable.Models.Row()
        sel = TableModel1.Table.SelectedItems
        ' UBound of an empty selection is -1, so with no selection the id falls back to 0.
        If UBound(sel, 1) > -1 Then
            PreviousItemID = Me.TableModel1.Rows.Item(sel(0).Index).Cells(0).Text
        Else
            PreviousItemID = 0
        End If
        SavedItemId = CInt(PreviousItemID)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        PreviousItemID = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' Acts only when the focused cell is in the Delete column. Clicks on any other column do
    ''' nothing.
    ''' </summary>
    Private Sub XPTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XPTable.Click
        Dim iRow As Integer
        Dim iCol As Integer
        Dim c As XPTable.Models.CellPos
        iRow = XPTable.FocusedCell.Row
        iCol = XPTable.FocusedCell.Column

        If iRow < 0 Then Exit Sub
        If XPTable.RowCount = 0 Then Exit Sub
        If iCol = 8 Then
            Dim result As DialogResult = MsgBox2.MsgBoxA("Are you Sure?", MessageBoxButtons.YesNo, "Delete Saved Item")
            If result = DialogResult.Yes Then
                Dim id As Integer
                ' The id comes from column 0 of the clicked row, not from the selection.
                id = CInt(TableModel1.Item(iRow, 0).Text)
                'mark Saved Item as Deleted
                Dim db As New cDatabase

                db.UpdateInit()
                db.UpdateAdd("bDeleted", True)
                db.UpdateOrCreateWrite("tblSavedListings", "intSavedListingId=" & id.ToString)
                ' Need to remove the row in order to clear up 
                TableModel1.Rows.RemoveAt(iRow)
            End If
            ' Focus moves to row 0, column 1 whether or not the delete was confirmed, so the
            ' focused cell no longer sits on the Delete button.
            c = New XPTable.Models.CellPos(0, 1)
            XPTable.FocusedCell = c
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Works like OK but tests SelectedCellCount. With an empty selection, sel(0) throws, and the
    ''' empty Catch leaves the form open with nothing changed.
    ''' </summary>
    Private Sub XPTable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles XPTable.DoubleClick
        Try


            Dim sel As XPTable.Models.Row()
            sel = TableModel1.Table.SelectedItems
            If sel(0).SelectedCellCount > 0 Then
                PreviousItemID = Me.TableModel1.Rows.Item(sel(0).Index).Cells(0).Text
            Else
                PreviousItemID = 0
            End If

            SavedItemId = CInt(PreviousItemID)
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike OK, this keeps the form open. It hands the selected id, or 0 with no selection, to
    ''' cListVerifyItem.LoadItem.
    ''' </summary>
    Private Sub btnListItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListItem.Click
        Dim sel As XPTable.Models.Row()
        sel = TableModel1.Table.SelectedItems
        If UBound(sel, 1) > -1 Then
            PreviousItemID = Me.TableModel1.Rows.Item(sel(0).Index).Cells(0).Text
        Else
            PreviousItemID = 0
        End If
        Dim frm As New cListVerifyItem
        frm.Context = context
        frm.LoadItem(PreviousItemID)
    End Sub

    Private Sub chkShowFromAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowFromAll.CheckedChanged
        FillTable()
    End Sub

    ''' <summary>
    ''' Collects the ids of every row whose checkbox in column 9 is ticked. After one confirmation
    ''' showing the count, it marks each id deleted, then reloads the grid.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBulkDelete.Click
        Dim ids As Collection
        Dim itemCount As Integer = 0
        Dim i As Integer
        ids = New Collection()
        For i = 0 To XPTable.TableModel.Rows.Count - 1
            If XPTable.TableModel.Item(i, 9).Checked = True Then
                ids.Add(XPTable.TableModel.Item(i, 0).Text)
            End If
        Next
        itemCount = ids.Count
        If itemCount > 0 Then
            Dim result As System.Windows.Forms.DialogResult = MsgBox("You are about to delete " & itemCount & " entries", MsgBoxStyle.OkCancel, "Warning")
            If result = System.Windows.Forms.DialogResult.OK Then
                Dim id As Integer
                ' The ids are stored as text and converted to Integer by the loop variable before
                ' they are put into the where clause.
                For Each id In ids
                    'mark Saved Item as Deleted
                    Dim db As New cDatabase
                    db.UpdateInit()
                    db.UpdateAdd("bDeleted", True)
                    db.UpdateOrCreateWrite("tblSavedListings", "intSavedListingId=" & id.ToString)
                Next
                Me.FillTable()
                MsgBox("Delete Completed")
            End If
        End If

    End Sub
End Class
