Imports System.Windows.Forms

' The piece families open as the program opens them, with the controls their designer parts build, and a
' progress window closes when its work ends.
Public Class FormsTests

    <Fact>
    Public Sub CreateListingAndAutomationRulesOpenWithTheirControls()
        NewDataFolder("forms")
        Try
            Dim nu As New frmNewUser
            nu.Context = New eBay.Service.Core.Sdk.ApiContext
            nu.SiteId = eBay.Service.Core.Soap.SiteCodeType.UK
            nu.eBayUserName = "uk_seller"
            Assert.True(nu.LinkAccount())

            ' Selling > Create Listing, as frmProSelling opens it; its resize handler runs while it is built and shown.
            Dim cl As New frmCreateListing
            cl.Context = nu.Context
            cl.Show()
            Application.DoEvents()
            Assert.Same(cl, cl.CtlShipping1.FindForm())
            Assert.Same(cl.CtlShipping1.Tabs, cl.CtlShipping1.cboShipping1.Parent.Parent)
            cl.Close()

            ' The automation rules view, as frmProSelling docks it in its right-hand panel.
            Dim host As New Form
            host.Show()
            Dim auto As New frmProAutomation
            auto.TopLevel = False
            auto.Parent = host
            auto.Dock = DockStyle.Fill
            auto.Show()
            Application.DoEvents()
            Assert.Same(auto, auto.XPTable.FindForm())
            host.Close()
        Finally
            [Global].cnn.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AProgressWindowOnItsOwnThreadClosesWhenTheWorkEnds()
        Dim progress As New frmProgress
        Dim closed As New Threading.ManualResetEvent(False)
        AddHandler progress.FormClosed, Sub() closed.Set()
        [Global].ShowThreadForm(progress)
        ' As frmProSold's "Mark as Dispatched" ends its work at once, then disposes the window.
        progress.CloseProgress()
        Assert.True(closed.WaitOne(5000))
        progress.Dispose()
    End Sub

End Class
