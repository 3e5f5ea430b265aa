''' <summary>
''' Lets the user choose which installed printer receives invoices and which receives labels. On
''' load, both combo boxes are cleared and refilled from one cPrinters list, so they offer the same
''' printers. Each is then preselected to the name that cInvoices or cLabels returns; a name missing
''' from the list gives IndexOf -1, which leaves that combo with no selection. Save builds one
''' cDatabase update in order: UpdateInit, then one UpdateAdd per column, then UpdateOrCreateWrite
''' on SiteInfo, storing each combo's text as typed or selected.
''' </summary>
Public Class sfrmPrinters

    Private Sub LoadPrinterCombos()


        cboLabelPrinter.Items.Clear()
        cboInvoicePrinter.Items.Clear()


        Dim myprinters As New cPrinters
        Dim myprinter As String

        For Each myprinter In myprinters.GetAllPrinters()
            cboInvoicePrinter.Items.Add(myprinter)
            cboLabelPrinter.Items.Add(myprinter)
        Next
        myprinters = Nothing


        Dim myinvoices As New cInvoices
        Dim mylabels As New cLabels


        cboInvoicePrinter.SelectedIndex = cboInvoicePrinter.Items.IndexOf(myinvoices.GetInvoicePrinter())
        cboLabelPrinter.SelectedIndex = cboLabelPrinter.Items.IndexOf(mylabels.GetLabelPrinter())


        myinvoices = Nothing
        mylabels = Nothing


    End Sub


    Private Sub sfrmPrinters_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
 
        LoadPrinterCombos()


    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click



        Dim mydatabase As New cDatabase

        mydatabase.UpdateInit()
        mydatabase.UpdateAdd("InvoicePrinterName", cboInvoicePrinter.Text)
        mydatabase.UpdateAdd("LabelPrinterName", cboLabelPrinter.Text)
        Dim iRecordsAffected As Integer = mydatabase.UpdateOrCreateWrite("SiteInfo", "").RecordsAffected


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
