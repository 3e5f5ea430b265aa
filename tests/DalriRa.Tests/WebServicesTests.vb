Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Xml.Linq

' The vendor's web services through the program's own proxies, against the stand-in that the test run starts
' (stubs/WebServices, which serves back what it recorded); the licence server always refuses.
Public Class WebServicesTests

    ''' <summary>
    ''' Reads back what the web-service server recorded of one kind. It keeps only the scheme, host
    ''' and port of the proxy's configured URL and loads "/records/&lt;kind&gt;.xml" from that same
    ''' server. It returns the root's child elements, one per recorded call.
    ''' </summary>
    Private Shared Function Recorded(ByVal kind As String) As IEnumerable(Of XElement)
        Dim server As String = New Uri(Global.DalriRa.My.MySettings.Default.DalriRa_DalriRaWS_Service1).GetLeftPart(UriPartial.Authority)
        Return XElement.Load(server & "/records/" & kind & ".xml").Elements()
    End Function

    ''' <summary>
    ''' Runs a private instance method by name through reflection, so form handlers and setup steps
    ''' run without a user. Public or Shared names are not found, and GetMethod then returns
    ''' Nothing. Exceptions from the method arrive wrapped in a TargetInvocationException.
    ''' </summary>
    Private Shared Function Invoke(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    <Fact>
    Public Sub AcceptingTheEULARegistersTheUserOnlineAndLocally()
        NewDataFolder("webservices")
        Try
            ' An eight-character random suffix keeps this user apart from every other registration
            ' the server has recorded, so Single below matches exactly one record.
            Dim user As String = "reg_" & Guid.NewGuid.ToString("N").Substring(0, 8)
            Dim frm As New frmRegister
            frm.SiteId = 3
            ' EULAVersion is a private field, so it is set through reflection. Its value "UK" is
            ' checked later both in the server's record and in the local EULA table.
            frm.GetType().GetField("EULAVersion", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, "UK")
            frm.radAccept.Checked = True
            frm.txteBayAccount.Text = user
            frm.txtName.Text = "Ann Seller"
            frm.txtEmailAddress.Text = "ann@example.com"
            ' The OK handler is called directly with the button as sender.
            Invoke(frm, "btnOK_Click", frm.btnOK, EventArgs.Empty)

            Assert.Equal(DialogResult.OK, frm.DialogResult)
            ' Single throws on zero or on several matches, so this also proves the form sent
            ' exactly one registration for the user.
            Dim reg As XElement = Recorded("registrations").Single(Function(r) r.Element("UserId").Value = user)
            Assert.Equal("3", reg.Element("SiteId").Value)
            Assert.Equal("Ann Seller", reg.Element("UserName").Value)
            Assert.Equal("ann@example.com", reg.Element("eMailAddress").Value)
            Assert.Equal("UK", reg.Element("EULAVersion").Value)
            ' These two reads check the local copy that was written next to the online
            ' registration.
            Assert.Equal(user, cDatabase.GetScalar("Select ebayusername from EULA"))
            Assert.Equal("UK", cDatabase.GetScalar("Select EULAVersion from EULA"))
        Finally
            ' Closing the shared connection in Finally releases this folder's database even when
            ' an assertion fails.
            [Global].cnn.Close()
        End Try
    End Sub

    ' The first run's setup after its steps that download the template categories and the most popular templates.
    Private Shared Function SetupWithTemplateCatalogue() As frmInitialSetup
        Dim frm As New frmInitialSetup
        ' The three download steps run in this order, categories first. Each must return True, so
        ' a failure stops the test at the step that failed.
        Assert.True(Invoke(frm, "RetrieveCategories"))
        Assert.True(Invoke(frm, "GetListMostPopularTemplates"))
        Assert.True(Invoke(frm, "RetrieveMostPopularTemplates"))
        Return frm
    End Function

    <Fact>
    Public Sub InitialSetupDownloadsTheTemplateCatalogueIntoTheDatabase()
        NewDataFolder("webservices")
        Try
            Dim frm As frmInitialSetup = SetupWithTemplateCatalogue()
            ' Category 2 and the count of three are what the server's catalogue holds after the
            ' first three steps.
            Assert.Equal("Seasonal", cTemplates.GetCategoryNameForId(2))
            Assert.Equal(3, CInt(cDatabase.GetScalar("Select count(*) from Templates")))

            ' The full download adds nothing new but the HTML of each template, and records when it ran.
            Assert.True(Invoke(frm, "GetAllTemplates"))
            ' The count stays at three after the full download, so it updated the existing rows
            ' rather than adding duplicates.
            Assert.Equal(3, CInt(cDatabase.GetScalar("Select count(*) from Templates")))
            Assert.Contains("<html", cTemplates.GetTemplateString(3).ToLower)
            Assert.True(cDatabase.GetScalar("Select TemplateFilename from Templates where TemplateId=3").ToString.EndsWith("/templates/Seasonal/Winter.jpg"))
            ' A TemplateDownloads row with TemplateId 0 marks a download run, not a template. One
            ' run leaves exactly one such row.
            Assert.Equal(1, CInt(cDatabase.GetScalar("Select count(*) from TemplateDownloads where TemplateId=0")))
            frm.Dispose()
        Finally
            [Global].cnn.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TemplateThumbnailsLeaveTheServerFreeForTheListingsNextCall()
        NewDataFolder("webservices")
        Try
            ' The chooser reads the catalogue from the database, so the setup form is only needed
            ' for its downloads and is disposed at once.
            SetupWithTemplateCatalogue().Dispose()
            ' Choose Template downloads the thumbnail of each template clicked from the web-service server.
            Dim frm As New frmTemplateChooser
            frm.Show()
            Try
                ' Categories are the tree's root nodes and templates sit one level below them.
                ' SelectMany flattens that second level, which should hold the three templates.
                Dim templates As List(Of TreeNode) = frm.tvCategories.Nodes.Cast(Of TreeNode).SelectMany(Function(c) c.Nodes.Cast(Of TreeNode)).ToList
                Assert.Equal(3, templates.Count)
                For Each node As TreeNode In templates
                    ' Setting SelectedNode fires the selection handler synchronously. A picture
                    ' right afterwards shows the thumbnail for that node was fetched.
                    frm.tvCategories.SelectedNode = node
                    Assert.NotNull(frm.picSelectedTemplate.Image)
                Next
                ' Load all template thumbnails, answered Yes and then "Update Completed" read, downloads each one again.
                AnswerNextDialog(Sub(question)
                                     ' The second answer is armed only after the first question
                                     ' has been answered. Each timer stops at the first modal form
                                     ' it sees, so two timers armed at once would both answer the
                                     ' same question.
                                     question.DialogResult = DialogResult.Yes
                                     AnswerNextDialog(Sub(completed) completed.DialogResult = DialogResult.OK)
                                 End Sub)
                ' The picture is cleared first, so a non-null image after the click proves the
                ' bulk reload set it again.
                frm.picSelectedTemplate.Image = Nothing
                frm.btnLoadAllTemplateThumbs.PerformClick()
                Assert.NotNull(frm.picSelectedTemplate.Image)
            Finally
                frm.Close()
            End Try
            ' Then List Item asks the same server for its picture's name.
            Assert.NotEqual("", [Global].GetRemoteImageFilename())
        Finally
            [Global].cnn.Close()
        End Try
    End Sub

    ' Answers the next modal window the program opens (its file dialog or message box) as the user would,
    ' and hands back the message box's text (Mono draws it from msgbox_text; Nothing for a file dialog).
    Private Shared Function AnswerNextDialog(ByVal answer As Action(Of Form)) As Func(Of String)
        ' The closure fills this variable when the timer fires. Callers should read the returned
        ' function only after the action that opened the dialog has returned; before that it gives
        ' Nothing.
        Dim text As String = Nothing
        ' A Windows Forms timer ticks on the UI thread, and the modal dialog's own message loop
        ' delivers the tick. That is how the answer reaches a dialog while PerformClick is still
        ' blocked inside it.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal Then
                                       ' The timer stops before the answer runs, so each call
                                       ' answers exactly one modal form.
                                       t.Stop()
                                       Dim msg As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       ' Only a form type with msgbox_text yields a FieldInfo. For
                                       ' a file dialog it is Nothing and the text stays Nothing.
                                       If msg IsNot Nothing Then text = msg.GetValue(f)
                                       answer(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Return Function() text
    End Function

    <Fact>
    Public Sub TemplateAdminUploadsAChosenPictureAndKeepsTheTemplateText()
        Dim dir As String = NewDataFolder("webservices")
        Try
            [Global].CurrentUserName = "pic_seller"
            ' The picture lies in the folder the file dialog opens on (not one as full as the temp folder).
            Global.DalriRa.My.MySettings.Default.InitialImagesDir = dir
            ' A GUID name keeps the picture unique in the folder. Its 40 by 30 size is checked
            ' again after it is downloaded from the server.
            Dim file As String = IO.Path.Combine(dir, Guid.NewGuid.ToString("N") & ".jpg")
            Using bmp As New Bitmap(40, 30)
                Graphics.FromImage(bmp).Clear(Color.OrangeRed)
                bmp.Save(file, Imaging.ImageFormat.Jpeg)
            End Using
            Dim frm As New frmTemplateEditor
            frm.Show()
            ' The editor's text is set before any upload. It is checked unchanged afterwards, so
            ' inserting the picture must leave the template text as it was.
            frm.html1.InnerHtml = "<p>{MP_TEXT}</p>"

            ' Cancel in the file dialog: nothing is uploaded.
            AnswerNextDialog(Sub(d) d.CancelButton.PerformClick())
            frm.UploadImageToolStripMenuItem.PerformClick()
            Assert.Equal(0, CInt(cDatabase.GetScalar("Select count(*) from UserImages")))

            ' The picture typed into the file dialog and opened.
            AnswerNextDialog(Sub(d)
                                 ' The dialog's focused control takes the full path and the accept
                                 ' button opens it, as typing a name would.
                                 d.ActiveControl.Text = file
                                 d.AcceptButton.PerformClick()
                             End Sub)
            frm.UploadImageToolStripMenuItem.PerformClick()
            Dim url As String = cDatabase.GetScalar("Select nvRemoteFilename from UserImages")
            ' The stored URL lies on the local server, in a folder named after the current user,
            ' under the original file name.
            Assert.StartsWith("http://127.0.0.1:", url)
            Assert.EndsWith("/pic_seller/" & IO.Path.GetFileName(file), url)
            ' The combo box shows the bare file name, while the label shows the full remote URL.
            Assert.Equal(IO.Path.GetFileName(file), frm.cboUploadedFiles.Text)
            Assert.Equal(url, frm.lblFilename.Text)
            Assert.Equal("<p>{MP_TEXT}</p>", frm.html1.InnerHtml)
            ' The file is fetched back from the URL and decoded. The size proves the server serves
            ' the uploaded picture itself.
            Using served As Image = Image.FromStream(New IO.MemoryStream(New Net.WebClient().DownloadData(url)))
                Assert.Equal(New Size(40, 30), served.Size)
            End Using
            frm.Close()
        Finally
            [Global].cnn.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UpdateTemplatesDownloadsOnlyWhatIsNewSinceTheLastRun()
        NewDataFolder("webservices")
        Try
            ' The last download, recorded as the program records one, is dated before the catalogue's
            ' templates were added (2026-12-15), so the first run finds them new on any later date.
            Dim db As New cDatabase
            ' This writes the same TemplateId 0 marker row that a download run leaves, dated
            ' earlier than the catalogue's templates.
            db.UpdateInit()
            db.UpdateAdd("TemplateId", 0)
            db.UpdateAdd("DownloadDate", #12/1/2026#)
            db.UpdateOrCreateWrite("TemplateDownloads")
            Dim frm As New frmProSelling
            ' The answer is armed before the click, and said() is read only after the click's
            ' handler has returned.
            Dim said As Func(Of String) = AnswerNextDialog(Sub(d) d.AcceptButton.PerformClick())
            frm.UpdateTemplatesToolStripMenuItem.PerformClick()
            Assert.Equal("Download of Templates Completed", said())
            Assert.Equal(3, CInt(cDatabase.GetScalar("Select count(*) from Templates")))

            said = AnswerNextDialog(Sub(d) d.AcceptButton.PerformClick())
            ' Run again straight away, the update reports nothing new. The first run's download
            ' therefore became the new reference date.
            frm.UpdateTemplatesToolStripMenuItem.PerformClick()
            Assert.Equal("No new templates to download", said())
            frm.Dispose()
        Finally
            [Global].cnn.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UpdateTemplatesSendsTheLastDateWithSlashesInAnyCulture()
        NewDataFolder("webservices")
        ' The thread's culture is saved and restored in Finally, so later tests on this thread
        ' keep their date formatting.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' German dates are written with dots; a date after the catalogue's templates finds none new.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            ' LoadAllTemplates returns Nothing when the server finds nothing newer than the given
            ' date. Getting that under de-DE shows the server read the date correctly.
            Assert.Null(New cTemplates().LoadAllTemplates(#1/1/2027#, False))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
            [Global].cnn.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RequestingATrialIsRefusedAndTheFormStaysOpen()
        Dim dir As String = NewDataFolder("webservices")
        Try
            Dim linking As New frmNewUser
            linking.Context = New eBay.Service.Core.Sdk.ApiContext
            linking.SiteId = eBay.Service.Core.Soap.SiteCodeType.UK
            linking.eBayUserName = "trial_seller"
            ' The account is linked and loaded first. HasValidSubscription being False confirms
            ' the trial request starts without any subscription.
            Assert.True(linking.LinkAccount())
            cAccounts.GetAllAccounts()
            Assert.False(cSubscriptions.HasValidSubscription())

            Dim frm As New frmGoPro
            frm.Show()
            frm.btnRequestTrial.PerformClick()
            ' DoEvents lets the click's queued window messages run before the form's state is
            ' checked.
            Application.DoEvents()

            ' A refusal leaves the form open, the trial button showing, no pro subscription,
            ' subscription id 0 and the licensed version unchanged.
            Assert.False(frm.IsDisposed)
            Assert.True(frm.btnRequestTrial.Visible)
            Assert.False(cSubscriptions.ValidProSubscription)
            Assert.Equal(0, cSubscriptions.Subscription.SubscriptionId)
            Assert.Equal("DalriRa", cDatabase.GetScalar("Select LicensedVersion from CurrentSettings"))
            frm.Close()
        Finally
            [Global].cnn.Close()
        End Try
    End Sub

    Private Shared Function NewAdCommerce(ByVal user As String) As frmAdCommerce
        ' The user is set both in the shared context and in [Global].CurrentUserName. The form is
        ' returned unshown, so nothing is fetched yet.
        cContext.Context = New eBay.Service.Core.Sdk.ApiContext
        cContext.Context.Site = eBay.Service.Core.Soap.SiteCodeType.UK
        cContext.Context.ApiCredential.eBayAccount.UserName = user
        [Global].CurrentUserName = user
        Return New frmAdCommerce
    End Function

    <Fact>
    Public Sub AdCommerceShowsTheCampaignAndLogsWhatWasShownOnClosing()
        ' A unique user name keeps this test's advert log apart from the logs of other runs.
        Dim user As String = "ads_" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim frm As frmAdCommerce = NewAdCommerce(user)
        frm.Show()
        ' Show displays the first advert, and two Next clicks display the second and then the
        ' first again. That makes three showings from a campaign of two.
        frm.btnNext.PerformClick()
        frm.btnNext.PerformClick()
        Assert.True(frm.btnNext.Enabled)
        ' Closing the form sends the log of what was shown.
        frm.Close()

        ' Three shown in turn from a campaign of two: the first twice, the second once.
        Dim log As XElement = Recorded("adverts").Single(Function(l) l.Attribute("UserName").Value = user)
        Assert.Equal("1", log.Attribute("CampaignId").Value)
        Assert.Equal({"1:2", "2:1"}, log.Elements("Advert").Select(Function(a) a.Element("AdvertId").Value & ":" & a.Element("NumImpressions").Value).ToArray())
    End Sub

    <Fact>
    Public Sub AdvertCountsAreSentInBatchesOfTenAndThenCleared()
        Dim user As String = "adb_" & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' The form is created only to set up the shared context and user name, then disposed
        ' unshown.
        NewAdCommerce(user).Dispose()
        Dim ads As New cAdverts
        ads.Context = cContext.Context
        ads.Initialize()
        ' The adverts alternate, so over 19 rounds the first is shown on rounds 1, 3, …, 19, ten
        ' times, and the second nine times.
        For i As Integer = 1 To 19
            ads.GetNextAdvert()
            ads.LogImpression()
        Next
        ' The first advert reached ten impressions on the 19th: one batch, the second advert's nine with it.
        Dim batch As XElement = Recorded("adverts").Single(Function(l) l.Attribute("UserName").Value = user)
        Assert.Equal({"10", "9"}, batch.Elements("Advert").Select(Function(a) a.Element("NumImpressions").Value).ToArray())
        ' LogAllData sends the remaining counts. These are zeros because the batch sent at ten
        ' impressions cleared them.
        ads.LogAllData()
        Dim logs As XElement() = Recorded("adverts").Where(Function(l) l.Attribute("UserName").Value = user).ToArray()
        ' logs(1) is the user's second record, in the order the server recorded them.
        Assert.Equal({"0", "0"}, logs(1).Elements("Advert").Select(Function(a) a.Element("NumImpressions").Value).ToArray())
    End Sub

    <Fact>
    Public Sub WithoutTheServiceAdCommerceSaysNoAdvertsAreAvailable()
        Dim frm As frmAdCommerce = NewAdCommerce("ads_offline")
        ' The setting is saved and restored in Finally, so later tests reach the working server
        ' again.
        Dim saved As Object = Global.DalriRa.My.MySettings.Default.Item("DalriRa_DalriRaWS_Service1")
        ' The proxy URL now points to a local address where the test run serves no web service.
        Global.DalriRa.My.MySettings.Default.Item("DalriRa_DalriRaWS_Service1") = "http://127.0.0.1:9/DalriRaWS/Service1.asmx"
        Try
            frm.Show()
            ' The form was built before the URL changed yet still fails on Show, so the adverts
            ' are fetched when the form is shown.
            Assert.Equal("No adverts are available at the moment.", frm.lblInfo.Text)
            Assert.False(frm.btnNext.Enabled)
            frm.Close()
        Finally
            Global.DalriRa.My.MySettings.Default.Item("DalriRa_DalriRaWS_Service1") = saved
        End Try
    End Sub

End Class
