''' <summary>
''' A free-standing HTML editor window. Its callers hand it no text and read none back.
''' </summary>
Public Class frmEditHTML

    Private Sub frmEditHTML_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
    End Sub
End Class
