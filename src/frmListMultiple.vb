' Shows the saved listings from tblSavedListings in a table, where the user can pick one, delete
' one, or list several at once. On load the columns are built once, and FillTable then fills the
' rows. FillTable runs again whenever the show-all checkbox changes. Picking a row with OK or a
' double-click puts its id in the shared PreviousItemID and in SavedItemId, then closes the form.
' Cancel sets PreviousItemID to zero. The checked rows are passed one by one to cAddItem for
' listing.
Imports XPTable.Models
Imports XPTable.Renderers
Imports XPTable.Sorting
Imports XPTable.Editors
Imports XPTable.Events
Imports ADODB
Imports System.Drawing
Imports System.Web
Imports System.Web.Mail
Imports eBay.Service.Core.Soap
Public Class frmListMultiple
    Public context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Set only when a row is picked; Cancel leaves it unchanged, so it keeps its starting 0 unless
    ''' an earlier pick set it.
    ''' </summary>
    Public SavedItemId As Integer = 0

    ''' <summary>
    ''' Column order fixes the cell indexes used everywhere else: 0 is the checkbox, 1 the saved id,
    ''' and 9 the last (BIN price) column.
    ''' </summary>
    Private Sub InitializeTable()
        Dim ctr As Integer
        ctr = 0
        XPTable.BeginInit()

        'Add the column
        XPTable.ColumnModel.Columns.Add(New CheckBoxColumn("", 20, True))

        XPTable.ColumnModel.Columns.Add(New TextColumn("SavedItemid", 20, False))
        XPTable.ColumnModel.Columns.Add(New TextColumn("SKU", 40, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Title", 300, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Auction/BIN", 85, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("QTY", 60, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Duration", 60, True))

        XPTable.ColumnModel.Columns.Add(New TextColumn("Start Pr.", 60, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Reserve", 60, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("BinPrice", 60, True))

        TableModel1.Table.Font = New Font("Tahoma", 7, FontStyle.Regular)

        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan

        TableModel1.Table.ForeColor = Color.Black
        TableModel1.RowHeight = 25
        XPTable.EditStartAction = EditStartAction.SingleClickOnSelectedCell
        Dim GrHdrRndrRend As GradientHeaderRenderer = New GradientHeaderRenderer
        Me.XPTable.HeaderRenderer = GrHdrRndrRend
        XPTable.EndInit()
    End Sub

    ''' <summary>
    ''' Rebuilds every row from the database, newest saved listing first because of the descending
    ''' id sort.
    ''' </summary>
    Private Sub FillTable()

        ' Ten entries, one per column; index 0 stays empty because that cell holds the checkbox.
        Dim rowdata(9) As String
        Dim rows As Integer = 0
        Dim sql As String
        Dim rs, rs2 As Recordset
        sql = "select * from tblSavedListings"
        ' Unless the show-all box is ticked, only the current user's rows are read; the user id is
        ' put directly into the SQL text.
        If chkShowFromAll.Checked = False Then
            sql = sql & " where intUserID=" & CurrentUserID.ToString
        End If
        sql = sql & " order by intSavedListingId desc"
        XPTable.TableModel.Rows.Clear()
        XPTable.BeginUpdate()


        rs = New ADODB.Recordset
        rs2 = New ADODB.Recordset

        rs.ActiveConnection = cnn
        rs2.ActiveConnection = cnn
        rs.Open(sql)
        While rs.EOF = False

            rowdata(0) = ""
            rowdata(1) = rs("intSavedListingId").Value
            rowdata(2) = rs("txtSKU").Value.ToString
            rowdata(3) = RemoveDouble(rs("txtItemTitle").Value)
            ' Maps the stored listing type name to a display label; any type not listed here shows
            ' as blank.
            If rs("nvListingType").Value = ListingTypeCodeType.Chinese.ToString Then
                rowdata(4) = "Auction"
            ElseIf rs("nvListingType").Value = ListingTypeCodeType.FixedPriceItem.ToString Then
                rowdata(4) = "Fixed Price"
            ElseIf rs("nvListingType").Value = ListingTypeCodeType.Dutch.ToString Then
                rowdata(4) = "Dutch"
            ElseIf rs("nvListingType").Value = ListingTypeCodeType.StoresFixedPrice.ToString Then
                rowdata(4) = "Stores Item"
            Else
                rowdata(4) = ""
            End If

            rowdata(5) = rs("intQuantity").Value
            rowdata(6) = rs("nvListingDuration").Value
            ' The price is prefixed with the site currency code and given two decimals, so 12.5
            ' shows as the code followed by "12.50".
            rowdata(7) = mSiteInfo.CurrencyCodeString & Format(rs("decStartPrice").Value, "0.00")


            ' A null reserve or BIN price is shown as "-" instead of being formatted.
            If rs("decReservePrice").Value IsNot DBNull.Value Then
                rowdata(8) = mSiteInfo.CurrencyCodeString & Format(rs("decReservePrice").Value, "0.00")
            Else
                rowdata(8) = "-"
            End If

            If rs("decBinPrice").Value IsNot DBNull.Value Then
                rowdata(9) = mSiteInfo.CurrencyCodeString & Format(rs("decBinPrice").Value, "0.00")
            Else
                rowdata(9) = "-"
            End If

            Dim row0 As Row = New Row(rowdata)
            TableModel1.RowHeight = 20
            TableModel1.Rows.Add(row0)

            rows += 1
            rs.MoveNext()
        End While
        rs.Close()
        XPTable.EndUpdate()
    End Sub
    Private Sub frmLoadPreviousItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
        InitializeTable()
        ' InitializeTable must run before FillTable, because rows need the columns to exist.
        FillTable()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim rows As Row()

        rows = TableModel1.Table.SelectedItems

        ' UBound of an empty selection is -1, so with nothing selected both ids become 0.
        If UBound(rows) > -1 Then
            ' Reads the id from the hidden-width id column (index 1) of the first selected row.
            PreviousItemID = CLng(TableModel1.Rows(rows(0).Index).Cells(1).Text)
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

    Private Sub XPTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XPTable.Click

        Dim rowIndex As Integer = XPTable.FocusedCell.Row
        Dim colIndex As Integer = XPTable.FocusedCell.Column

        ' Clicks outside any row give a negative row index and are ignored.
        If rowIndex < 0 Then Exit Sub
        If XPTable.RowCount = 0 Then
            Exit Sub
        End If

        'delete 
        If colIndex = 9 Then
            Dim dr1 As DialogResult
            Dim savedId As Integer
            dr1 = MsgBox2.MsgBoxA("Are you Sure?", MessageBoxButtons.YesNo, "Delete Saved Item")

            If dr1 = DialogResult.Yes Then
                savedId = Me.TableModel1.Item(rowIndex, 1).Text
                Dim cmd As New ADODB.Command
                cmd.ActiveConnection = cnn
                ' The id is passed as a typed integer parameter, not joined into the SQL text.
                cmd.CommandText = "Delete * from tblSavedListings where intSavedListingId=?"
                cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, savedId))
                cmd.Execute()
                ' The row is taken off the table only after the delete has run, so the table
                ' matches the database without a full reload.
                TableModel1.Rows.RemoveAt(rowIndex)
            End If

            ' The focus is moved to the first row whatever the answer was.
            Dim pos As CellPos = New CellPos(0, 1)
            XPTable.FocusedCell = pos
        End If
    End Sub

    Private Sub XPTable_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XPTable.DoubleClick
        ' With no selection, rows(0) throws; the empty Catch swallows this, so a double-click on
        ' nothing leaves the form open.
        Try
            Dim rows As Row()
            rows = TableModel1.Table.SelectedItems

            If rows(0).SelectedCellCount > 0 Then
                PreviousItemID = CLng(TableModel1.Rows(rows(0).Index).Cells(1).Text)
            Else
                PreviousItemID = 0
            End If
            SavedItemId = CInt(PreviousItemID)
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnListItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListItem.Click

        Dim dr As DialogResult
        Dim i As Integer
        i = 0
        Dim scoll As New Collection
        ' Collects the saved ids (cell 1) of every row whose checkbox is ticked.
        For i = 0 To XPTable.TableModel.Rows.Count - 1
            If XPTable.TableModel(i, 0).Checked = True Then
                scoll.Add(XPTable.TableModel(i, 1).Text)
            End If
        Next
        Dim result As String
        Dim results As Collection
        Dim cItem As Integer
        Dim count As Integer
        ' The count is shown even when it is zero; saying yes then lists nothing and reports 0
        ' items.
        dr = MsgBox("You will list " & scoll.Count & " items with no further confirmation. Proceed?", MsgBoxStyle.YesNo, "WARNING")

        If (dr = Windows.Forms.DialogResult.Yes) Then
            ' The buttons are disabled while the items are listed one after another, so the form
            ' cannot be closed or started again mid-run.
            btnCancel.Enabled = False
            btnListItem.Enabled = False
            btnOK.Enabled = False
            Cursor = Cursors.WaitCursor
            results = New Collection
            count = 0
            ' Each id string is turned into the Integer loop variable before cAddItem loads that
            ' saved listing.
            For Each cItem In scoll
                Dim o As New cAddItem()
                o.Context = cContext.Context
                o.loadListingAS(cItem, True)
                Dim r As cAddItem.AddItemOut = o.listItemAS()
                results.Add(r)
                ' Only results that came back with an item id count as listed, but failed ones
                ' still get a line in the summary, with an empty id.
                If r.ItemID.Length > 0 Then
                    count = count + 1
                End If
            Next

            result = ""
            result = result & "You have listed " & count & " items" & vbCrLf
            For Each r As cAddItem.AddItemOut In results
                result = result & " item " & r.ItemID & " fee " & Format(r.Fee, "0.00") & vbCrLf
            Next
            btnCancel.Enabled = True
            btnListItem.Enabled = True
            btnOK.Enabled = True
            Cursor = Cursors.Default
            MsgBox(result, , "Listing Results")

        End If

    End Sub

    Private Sub chkShowFromAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowFromAll.CheckedChanged
        ' Reloads the rows so the user filter matches the new checkbox state.
        FillTable()
    End Sub
End Class
