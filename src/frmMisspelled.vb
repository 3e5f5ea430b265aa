''' <summary>
''' Takes the text from the search box, has cMisspelled turn it into a URL, appends a fixed query
''' parameter and hands the result to Process.Start.
''' </summary>
Public Class frmMisspelled

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim r As New cMisspelled
        Dim sURL As String = r.MisspellSearch(txtSearchString.Text)
        ' The suffix starts with an ampersand, so it only joins cleanly if MisspellSearch returns
        ' a URL that already has a query string.
        sURL = sURL & "&_oexkw="

        Dim oProc As New System.Diagnostics.Process
        oProc.StartInfo.FileName = sURL
        oProc.Start()
        oProc.Dispose()

    End Sub

    Private Sub frmMisspelled_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
    End Sub
End Class
