' Lists sold items in a grid, one row per listing and transaction, with icons showing each sale's
' checkout, payment, shipping, feedback, printed and archived state. On load the form builds the
' grid's columns, gets a recordset from cSellingCalls.GetSoldItems, and RedoTable passes each
' record to UpdateRow before closing the recordset. UpdateRow replaces a row whose ItemId and
' TransactionId both match the record, or appends a new one. The column order set in
' InitializeTable fixes the cell indices that UpdateRow writes, so the columns must exist before
' any row is added.
Option Strict Off
Option Explicit On
Imports eBay.Service.Core.Soap
Public Class frmProSecondChance

    ''' <summary>
    ''' Shared between the Load handler and RedoTable; RedoTable reads it to the end and closes it,
    ''' so it must be fetched again before another pass.
    ''' </summary>
    Dim RS As ADODB.Recordset

    Public Context As eBay.Service.Core.Sdk.ApiContext

    ''' <summary>
    ''' Column positions set here are the indices UpdateRow uses: 2 ItemId, 9 to 13 checkout, paid,
    ''' shipped, feedback left and feedback received icons, 14 TransactionId, 15 printed, 16
    ''' archived, 17 Email. Inserting or reordering a column shifts all of these.
    ''' </summary>
    Private Sub InitializeTable()
        ' Lets add some fields to our table
        Me.XPTable.BeginInit()
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.CheckBoxColumn("P", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Status", 20, True))
        ' ItemId, TransactionId and Email are the only columns created with False as the last
        ' argument; they still hold the values UpdateRow matches rows on.
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemId", 20, False))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 350, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Buyer", 100, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("#", 50, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Price", 50, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Inc. Ship", 50, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Date", 75, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("TransactionId", 20, False))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Email", 20, False))


        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        TableModel1.RowHeight = 25

        ' Set the EditStartAction property to allow editing to
        ' start/stop with a single click of the mouse
        XPTable.EditStartAction = Global.XPTable.Editors.EditStartAction.SingleClick

        Me.XPTable.EndInit()
    End Sub

    ''' <summary>
    ''' Fills the cells from the record at the current position, then sets each icon cell's Image
    ''' and a Tag of 1 for the blue or red state and 0 otherwise.
    ''' </summary>
    Private Sub UpdateRow(ByVal RS As ADODB.Recordset)

        Me.XPTable.BeginUpdate()

        'If not matched - Add row - otherwise find row and update/save IndexID
        Dim NewRow As XPTable.Models.Row

        Dim M As Integer
        Dim RowIndex As Integer
        Dim IconPath As String
        Dim Found As Boolean

        ' The 18 entries line up with columns 0 to 17, and the empty strings are icon cells filled
        ' below. Each price gets the currency string for the record's CurrencyId, so a FinalPrice
        ' of 12.5 shows as that string followed by "12.50". The date is filled only when
        ' PaidTimeSpecified is true, so a payment on 3 March shows as "3-Mar".
        Dim RowValues As String() = New String() {"", "", RS.Fields("Listings.ListingID").Value, RS.Fields("Title").Value, RS.Fields("BuyerUserID").Value, RS.Fields("Winners.Quantity").Value, mSiteInfo.CurrencyString(RS.Fields("Winners.CurrencyId").Value) & Format(RS.Fields("FinalPrice").Value, "0.00"), mSiteInfo.CurrencyString(RS.Fields("winners.CurrencyId").Value) & Format(RS.Fields("ShippingPrice").Value, "0.00"), If(CBool(RS.Fields("Winners.PaidTimeSpecified").Value), Format(RS.Fields("Winners.PaidTime").Value, "d-MMM"), ""), "", "", "", "", "", RS.Fields("TransactionID").Value, "", "", ""}
        ' The recordset may have no Email field; any error reading it leaves the cell blank.
        Try
            RowValues(17) = RS.Fields("Email").Value
        Catch ex As Exception
            RowValues(17) = ""
        End Try

        NewRow = New XPTable.Models.Row(RowValues)
        Found = False
        ' A linear search on the pair ItemId and TransactionId, so one listing with two
        ' transactions gets two rows.
        For M = 0 To XPTable.RowCount - 1 'For Each Row in Table (Check)
            If TableModel1(M, 2).Text = RowValues(2) And TableModel1(M, 14).Text = RowValues(14) Then
                Found = True
                Exit For
            End If
        Next

        ' A new record goes at the end; a match is removed and reinserted at the same index, so
        ' the row keeps its place in the grid.
        If Found = False Then
            TableModel1.Rows.Add(NewRow)
            RowIndex = TableModel1.Rows.Count - 1
        Else
            RowIndex = M
            TableModel1.Rows.RemoveAt(M)
            TableModel1.Rows.Insert(M, NewRow)
        End If


        ' The status text is compared with the enum member names. CheckoutComplete shows blue with
        ' Tag 1, BuyerRequestsTotal shows its own icon with Tag 0, and any other value shows grey.
        If DisplayString(RS.Fields("CheckOutStatus").Value) = eBay.Service.Core.Soap.CheckoutStatusCodeType.CheckoutComplete.ToString Then
            IconPath = Application.StartupPath & "/images/" & [Global].IconCheckoutBlue
            Me.TableModel1(RowIndex, 9).Image = New Bitmap(IconPath)
            Me.TableModel1(RowIndex, 9).Tag = 1
        ElseIf DisplayString(RS.Fields("CheckoutStatus").Value) = eBay.Service.Core.Soap.CheckoutStatusCodeType.BuyerRequestsTotal.ToString Then
            IconPath = Application.StartupPath & "/images/" & [Global].IconCheckoutReqTotal
            Me.TableModel1(RowIndex, 9).Image = New Bitmap(IconPath)
            Me.TableModel1(RowIndex, 9).Tag = 0
        Else
            IconPath = Application.StartupPath & "/images/" & [Global].IconCheckoutGrey
            Me.TableModel1(RowIndex, 9).Image = New Bitmap(IconPath)
            Me.TableModel1(RowIndex, 9).Tag = 0
        End If

        ' A recorded paid time takes precedence over PaymentStatus; only unpaid records with
        ' "PayPalPaymentInProcess" get the waiting icon.
        If RS.Fields("Winners.PaidTimeSpecified").Value Then
            IconPath = Application.StartupPath & "/images/" & [Global].IconPaidBlue
            Me.TableModel1(RowIndex, 10).Image = New Bitmap(IconPath)
            Me.TableModel1(RowIndex, 10).Tag = 1
        ElseIf DisplayString(RS.Fields("PaymentStatus").Value) = "PayPalPaymentInProcess" Then
            IconPath = Application.StartupPath & "/images/" & [Global].IconPaidWaiting
            Me.TableModel1(RowIndex, 10).Image = New Bitmap(IconPath)
            Me.TableModel1(RowIndex, 10).Tag = 0
        Else
            IconPath = Application.StartupPath & "/images/" & [Global].IconPaidGrey
            Me.TableModel1(RowIndex, 10).Image = New Bitmap(IconPath)
            Me.TableModel1(RowIndex, 10).Tag = 0
        End If

        If RS.Fields("Shipped").Value Then
            ' Icons load from the images folder under the startup path, and New Bitmap throws if
            ' the file is missing.
            IconPath = Application.StartupPath & "/images/" & [Global].IconShipBlue
            Me.TableModel1(RowIndex, 11).Image = New Bitmap(IconPath)
            Me.TableModel1(RowIndex, 11).Tag = 1
        Else
            IconPath = Application.StartupPath & "/images/" & [Global].IconShipGrey
            Me.TableModel1(RowIndex, 11).Image = New Bitmap(IconPath)
            Me.TableModel1(RowIndex, 11).Tag = 0
        End If

        If RS.Fields("FeedbackLeft").Value Then
            IconPath = Application.StartupPath & "/images/" & [Global].IconFdbkBlue
            Me.TableModel1(RowIndex, 12).Image = New Bitmap(IconPath)
            Me.TableModel1(RowIndex, 12).Tag = 1
        Else
            IconPath = Application.StartupPath & "/images/" & [Global].IconFdbkGrey
            Me.TableModel1(RowIndex, 12).Image = New Bitmap(IconPath)
            Me.TableModel1(RowIndex, 12).Tag = 0

        End If
        'END OF SOLD TAB SECTION

        If RS.Fields("FeedbackReceived").Value Then
            ' Column 13 shows whether feedback was received.
            IconPath = Application.StartupPath & "/images/" & [Global].IconFdbkNtrBlue
            TableModel1(RowIndex, 13).Image = New Bitmap(IconPath)
            TableModel1(RowIndex, 13).Tag = 1
        Else
            IconPath = Application.StartupPath & "/images/" & [Global].IconFdbkNtrGrey
            TableModel1(RowIndex, 13).Image = New Bitmap(IconPath)
            TableModel1(RowIndex, 13).Tag = 0
        End If

        ' Column 14 holds TransactionId text, so the printed icon goes in 15.
        If RS.Fields("Printed").Value Then
            IconPath = Application.StartupPath & "/images/" & [Global].IconPrintedBlue
            TableModel1(RowIndex, 15).Image = New Bitmap(IconPath)
            TableModel1(RowIndex, 15).Tag = 1
        Else
            IconPath = Application.StartupPath & "/images/" & [Global].IconPrintedGrey
            TableModel1(RowIndex, 15).Image = New Bitmap(IconPath)
            TableModel1(RowIndex, 15).Tag = 0
        End If

        If RS.Fields("Archived").Value Then
            IconPath = Application.StartupPath & "/images/" & [Global].IconArchivedRed
            TableModel1(RowIndex, 16).Image = New Bitmap(IconPath)
            TableModel1(RowIndex, 16).Tag = 1
        Else
            IconPath = Application.StartupPath & "/images/" & [Global].IconArchived
            TableModel1(RowIndex, 16).Image = New Bitmap(IconPath)
            TableModel1(RowIndex, 16).Tag = 0
        End If


        RowIndex = RowIndex + 1

        ' Closes the BeginUpdate at the start of the method, so each record is drawn as one
        ' update.
        Me.XPTable.EndUpdate()


    End Sub

    ''' <summary>
    ''' Starts at the recordset's current position rather than its first record, and closes it at
    ''' the end, so calling this again needs a new recordset in RS.
    ''' </summary>
    Private Sub RedoTable()
        While Not RS.EOF
            UpdateRow(RS)
            RS.MoveNext()
        End While

        RS.Close()


    End Sub

    ''' <summary>
    ''' InitializeTable must run before RedoTable, because UpdateRow writes to cells by column
    ''' index.
    ''' </summary>
    Private Sub frmProRelist_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        InitializeTable()

        Dim sellingCall As New cSellingCalls
        RS = sellingCall.GetSoldItems
        RedoTable()

    End Sub
End Class
