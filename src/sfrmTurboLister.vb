''' <summary>
''' Lets the user choose an invoice printer and a label printer from the installed printers, then
''' saves both names to SiteInfo. On load, both combos are filled from one printer list and
''' preselected with the stored names; Save writes the combos' text back.
''' </summary>
Public Class sfrmTurboLister


    Private Sub LoadPrinterCombos()
        Me.cboLabelPrinter.Items.Clear()
        Me.cboInvoicePrinter.Items.Clear()
        Dim aPrinters As New cPrinters
        For Each sPrinter As String In aPrinters.GetAllPrinters
            Me.cboInvoicePrinter.Items.Add(sPrinter)
            Me.cboLabelPrinter.Items.Add(sPrinter)
        Next
        aPrinters = Nothing
        Dim aInvoice As New cInvoices
        Dim aLabel As New cLabels
        ' IndexOf returns -1 when the stored name is not among the installed printers, which
        ' leaves the combo with no selection.
        Me.cboInvoicePrinter.SelectedIndex = Me.cboInvoicePrinter.Items.IndexOf(aInvoice.GetInvoicePrinter)
        Me.cboLabelPrinter.SelectedIndex = Me.cboLabelPrinter.Items.IndexOf(aLabel.GetLabelPrinter)
        aInvoice = Nothing
        aLabel = Nothing
    End Sub

    Private Sub sfrmTurboLister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadPrinterCombos()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim aDB As New cDatabase
        aDB.UpdateInit()
        ' Text is read rather than SelectedItem, so whatever the combo shows is saved, including
        ' an empty string when nothing is selected.
        aDB.UpdateAdd("InvoicePrinterName", Me.cboInvoicePrinter.Text)
        aDB.UpdateAdd("LabelPrinterName", Me.cboLabelPrinter.Text)
        ' The two name/value pairs added after UpdateInit go to SiteInfo in this one call.
        Dim iCnt As Integer = aDB.UpdateOrCreateWrite("SiteInfo", "").RecordsAffected
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
