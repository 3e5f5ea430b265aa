''' <summary>
''' Form whose load handler is empty, so it adds no behaviour itself.
''' </summary>
Public Class frmWebWinContainer

    Private Sub frmWebWinContainer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
