''' <summary>
''' The main window of the standard edition, which frmInitialStartup opens instead of frmProSelling
''' when g_ProVersion is False.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
    End Sub

End Class
