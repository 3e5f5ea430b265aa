''' <summary>
''' Shows a form whose only code applies the shared skin when it loads.
''' </summary>
Public Class frmSecondChanceOffer


    Private Sub frmSecondChanceOffer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SkinForm(Me)
    End Sub
End Class
