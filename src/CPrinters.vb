' Reads printer settings: the installed printer names, and the default printer's name taken from a
' freshly created PrintDocument.
Imports System.Drawing.Printing
Public Class cPrinters
    Public Function GetAllPrinters() As PrinterSettings.StringCollection
        GetAllPrinters = PrinterSettings.InstalledPrinters
    End Function
    Public Function GetDefaultPrinter() As String
        Dim doctoprint As New PrintDocument
        GetDefaultPrinter = doctoprint.PrinterSettings.PrinterName
    End Function
End Class
