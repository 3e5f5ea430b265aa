''' <summary>
''' Declares the frmInventory form class; its body here defines no members.
''' </summary>
Public Class frmInventory

End Class
