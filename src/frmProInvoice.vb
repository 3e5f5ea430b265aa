' Previews the invoice form itself as a printed page, using printer settings that the page setup
' dialog and PrintForm1 hand back and forth between the two menu handlers.
Imports System.Drawing.Printing

Public Class frmProInvoice

    Private Sub PrintPreviewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPreviewToolStripMenuItem.Click

        ' Hidden so the menu is left out of the window image being printed, then shown again after
        ' printing.
        MenuStrip1.Visible = False
        PrintForm1.PrintAction = PrintAction.PrintToPreview
        PrintForm1.Form = Me
        PrintForm1.PrinterSettings = PageSetupDialog1.PrinterSettings
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
        MenuStrip1.Visible = True
    End Sub

    Private Sub PrintSetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintSetupToolStripMenuItem.Click
        ' Seeds the dialog with PrintForm1's current settings; the preview later copies the
        ' dialog's settings back.
        PageSetupDialog1.PrinterSettings = PrintForm1.PrinterSettings
        PageSetupDialog1.ShowDialog()

    End Sub
End Class
