Imports System.Windows.Forms

' The piece families open as the program opens them, with the controls their designer parts build, and
' My.Settings keeps a saved value for the next start.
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
            Assert.Equal(3, cl.CtlShipping1.Tabs.TabPages.Count)
            Assert.Same(cl.CtlShipping1.Tabs, cl.CtlShipping1.cboShipping1.Parent.Parent)
            Assert.Equal(1, cl.tabCtlListingType.TabPages.Count)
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
            Assert.Equal(6, auto.TabControl1.TabPages.Count)
            host.Close()
        Finally
            [Global].cnn.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ASavedSettingIsReadBackAtTheNextStart()
        ' Saved under the running program's own name (the test runner's here), never DalriRa's user settings.
        Dim settings As DalriRa.My.MySettings = DalriRa.My.MySettings.Default
        Dim oldDir As String = settings.InitialTemplatesDir
        Dim oldColor As Drawing.Color = settings.FormBackColor
        Try
            Dim value As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N"))
            settings.InitialTemplatesDir = value
            settings.FormBackColor = Drawing.Color.FromArgb(255, 1, 2, 3)
            settings.Save()

            ' A new settings object reads the saved file, as the next start does; what was never set keeps its default.
            Dim nextStart As New DalriRa.My.MySettings
            Assert.Equal(value, nextStart.InitialTemplatesDir)
            Assert.Equal(Drawing.Color.FromArgb(255, 1, 2, 3), nextStart.FormBackColor)
            Assert.Equal("0", nextStart.SendOptions)
            Assert.NotEqual(Drawing.Color.Empty, nextStart.FormPanelBackColor)
        Finally
            settings.InitialTemplatesDir = oldDir
            settings.FormBackColor = oldColor
            settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub AProgressWindowOnItsOwnThreadClosesWhenTheWorkEnds()
        ' The work may end before the window's thread has shown it, or while it shows.
        For Each wait As Integer In {0, 500}
            Dim progress As New frmProgress
            [Global].ShowThreadForm(progress)
            Threading.Thread.Sleep(wait)
            ' As frmProSold's "Mark as Dispatched" ends its work.
            progress.CloseProgress()
            progress.Dispose()
            Threading.Thread.Sleep(1000)
            Assert.False(progress.Visible)
        Next
    End Sub

End Class
