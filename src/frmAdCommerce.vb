''' <summary>
''' Shows the sponsored adverts of the user's site through cAdverts, one at a time, counting each
''' one shown and each link followed; a followed link opens in the browser.
''' </summary>
Public Class frmAdCommerce

    Private oAdverts As New cAdverts
    Private bAdvertShown As Boolean = False

    Private Sub frmAdCommerce_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        oAdverts.Context = cContext.Context
        oAdverts.Initialize()
        ShowNextAdvert()
    End Sub

    Private Sub ShowNextAdvert()
        Dim theAdvert As DalriRaWS.AdvertType = oAdverts.GetNextAdvert()
        If theAdvert Is Nothing Then
            lblInfo.Text = "No adverts are available at the moment."
            btnNext.Enabled = False
            Exit Sub
        End If
        wbAdvert.DocumentText = theAdvert.AdvertHTML
        oAdverts.LogImpression()
        bAdvertShown = True
    End Sub

    Private Sub wbAdvert_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles wbAdvert.Navigating
        ' Showing an advert loads about:blank; anything else is a link in the advert.
        If e.Url.ToString = "about:blank" Then Exit Sub
        e.Cancel = True
        oAdverts.LogClick()
        Process.Start(e.Url.ToString)
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ShowNextAdvert()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmAdCommerce_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Counts not yet sent in a batch are sent as the page closes.
        If bAdvertShown Then oAdverts.LogAllData()
    End Sub

End Class
