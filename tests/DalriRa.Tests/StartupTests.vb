' The start: the first start's database set-up, Change User, and the error report, through the
' program's own start-up steps (run from the test's working folder, with the web-service stand-in
' that .ci/run starts).
Public Class StartupTests

    ' The database part of InitialStartup from an empty data folder: the database is made from the
    ' shipped schema and brought up to date by the program's upgrade steps.
    Private Shared Sub FirstStartDatabase()
        If [Global].cnn.State = ADODB.ObjectStateEnum.adStateOpen Then [Global].cnn.Close()
        [Global].DatabaseDir = "startup-" & Guid.NewGuid.ToString("N")
        [Global].ConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & [Global].DatabaseDir & "\dalrira.mdb"
        [Global].cnn.Open([Global].ConnString)
        mSiteInfo.SiteCode = 0
        modInitialize.InitializeAPI()
        RunStartupStep("CheckCreateDBEntries")
    End Sub

    Private Shared Sub AddUser(ByVal userId As Integer, ByVal userName As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = [Global].cnn
        cmd.CommandText = "Insert into Users ([UserID],[UserName],[Token],[SiteId]) values (?,?,'UNSET',0)"
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, userId))
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, userName.Length, userName))
        cmd.Execute()
    End Sub

    <Fact>
    Public Sub FirstStartBuildsTheDatabaseAndChangeUserSwitchesAccount()
        FirstStartDatabase()
        Assert.Equal(87, CInt(cDatabase.GetScalar("Select DatabaseVersion from DatabaseVersion")))

        AddUser(1, "firstseller")
        AddUser(2, "secondseller")
        ' The first InitializeDalriRa records the first account as the current user.
        RunStartupStep("CheckForNewUser")
        cAccounts.e_InitializeAccounts()
        cAccounts.p_CurrentUserId = 1
        Assert.Equal(2, cAccounts.GetAllAccounts.Count)
        Assert.Equal("firstseller", cAccounts.p_CurrentAccount.AccountName)

        ' Change User: the choice is recorded, and the next InitializeDalriRa makes it current.
        cAccounts.SetCurrentUserId(2)
        Assert.Equal("secondseller", cAccounts.p_CurrentAccount.AccountName)
        RunStartupStep("CheckForNewUser")
        Assert.Equal(2L, [Global].CurrentUserID)
    End Sub

    <Fact>
    Public Sub LaterStartLoadsTheStoredAccountChecksItsTokenAndMeasuresTheClock()
        FirstStartDatabase()
        Dim frm As New frmNewUser
        frm.Context = New eBay.Service.Core.Sdk.ApiContext
        frm.SiteId = eBay.Service.Core.Soap.SiteCodeType.US
        frm.eBayUserName = "laterseller"
        Assert.True(frm.LinkAccount())
        Dim token As String = frm.Context.ApiCredential.eBayToken
        frm.Dispose()
        ' The sounds shipped beside the program, put in place as the first start's CreateAllDirectories does.
        For Each wav As String In IO.Directory.GetFiles(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(cAlerts).Assembly.Location), "Sounds"), "*.wav")
            IO.File.Copy(wav, [Global].SoundsDir & "\" & IO.Path.GetFileName(wav), True)
        Next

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
        FirstStartDatabase()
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
