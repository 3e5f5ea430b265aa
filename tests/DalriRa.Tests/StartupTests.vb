' The start: the first start's database set-up, a later start and the error report, through
' the program's own start-up steps on a fresh data folder (TestData), run from the test's working folder
' with the web-service stand-in that .ci/run starts.
Public Class StartupTests

    Private Shared Sub AddUser(ByVal userId As Integer, ByVal userName As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = [Global].cnn
        cmd.CommandText = "Insert into Users ([UserID],[UserName],[Token],[SiteId]) values (?,?,'UNSET',0)"
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, userId))
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, userName.Length, userName))
        cmd.Execute()
    End Sub

    <Fact>
    Public Sub FirstStartBuildsTheDatabaseAndRecordsTheFirstAccountAsCurrent()
        NewDataFolder("startup")
        Assert.Equal(87, CInt(cDatabase.GetScalar("Select DatabaseVersion from DatabaseVersion")))

        ' With no current-user record yet, the first InitializeDalriRa records the first account.
        AddUser(5, "firstseller")
        AddUser(7, "secondseller")
        RunStartupStep("CheckForNewUser")
        Assert.Equal(5L, [Global].CurrentUserID)
        Assert.Equal(5, CInt(cDatabase.GetScalar("Select NewUserID from CurrentSettings")))
    End Sub

    <Fact>
    Public Sub LaterStartLoadsTheStoredAccountChecksItsTokenAndMeasuresTheClock()
        NewDataFolder("startup")
        Dim frm As New frmNewUser
        frm.Context = New eBay.Service.Core.Sdk.ApiContext
        frm.SiteId = eBay.Service.Core.Soap.SiteCodeType.US
        frm.eBayUserName = "laterseller"
        Assert.True(frm.LinkAccount())
        Dim token As String = frm.Context.ApiCredential.eBayToken
        frm.Dispose()

        ' A later start: a context with no user yet gets the stored account, whose live token
        ' passes the expiry check, and the offset from the server's clock is measured.
        [Global].OfficialTimeDiff = 99999
        Dim ctx As New eBay.Service.Core.Sdk.ApiContext
        Assert.True(modInitialize.InitializeDalriRa(ctx))
        Assert.Equal(token, ctx.ApiCredential.eBayToken)
        Assert.Equal("laterseller", ctx.ApiCredential.eBayAccount.UserName)
        Assert.Equal(token, cDatabase.GetScalar("Select Token from Users"))
        Assert.InRange([Global].OfficialTimeDiff, -5L, 5L)
    End Sub

    <Fact>
    Public Sub ErrorReportSendsTheDatabaseAndProgressLog()
        NewDataFolder("startup")
        [Global].CurrentUserName = "reporter"
        cLogging.LogProgress("listItemAS")

        ' A name comes back only once the upload reached the debug-logging service.
        Dim zipname As String = cLogging.copyDatabaseAndZip()
        Assert.NotEqual("", zipname)
        Using zip As New ICSharpCode.SharpZipLib.Zip.ZipFile(zipname)
            Assert.NotNull(zip.GetEntry("dalrira.mdb"))
            Assert.NotNull(zip.GetEntry("ProgressLog.txt"))
        End Using
    End Sub

End Class
