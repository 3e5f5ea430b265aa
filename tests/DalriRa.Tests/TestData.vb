' The data folder each test starts from, as the program's first start leaves it: the program runs in a new folder of
' its own (its Windows paths such as c:\DalriRa\Temp are names in it) holding the site's state, the installer's
' database, the first start's folders (CreateAllDirectories) and its working database, made from the schema and
' brought up to date by the program's own upgrade steps.
Friend Module TestData

    Function NewDataFolder(ByVal name As String) As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "dalrira-" & name & "-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Environment.CurrentDirectory = dir
        eBay.Service.Core.Sdk.StandIn.StatePath = IO.Path.Combine(dir, "eBayStandIn.xml")
        eBay.Service.Core.Sdk.StandIn.Reset()
        If [Global].cnn.State <> ADODB.ObjectStateEnum.adStateClosed Then [Global].cnn.Close()
        [Global].DatabaseDir = "c:\DalriRaData"
        MkDir([Global].DatabaseDir)
        [Global].cnn.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & [Global].DatabaseDir & "\dalrira.mdb")
        [Global].cnn.Close()
        [Global].CreateAllDirectories()
        [Global].cnn.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & [Global].DatabaseDir & "\dalrira.mdb")
        modInitialize.InitializeAPI()
        RunStartupStep("CheckCreateDBEntries")
        [Global].CurrentUserID = 1
        Return dir
    End Function

    ' A fresh data folder with seller1 signed in on the site given, in the program's shared context.
    Function NewSeller(ByVal name As String, ByVal site As eBay.Service.Core.Soap.SiteCodeType) As eBay.Service.Core.Sdk.ApiContext
        NewDataFolder(name)
        [Global].CurrentUserName = "seller1"
        Dim ctx As New eBay.Service.Core.Sdk.ApiContext
        ctx.ApiCredential.eBayAccount.UserName = "seller1"
        ctx.Site = site
        cContext.Context = ctx
        Return ctx
    End Function

    ' Answers the next message box the program shows, as the user would.
    Sub AnswerNextMessageBox(ByVal answer As Windows.Forms.DialogResult)
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Windows.Forms.Form In Windows.Forms.Application.OpenForms
                                   If f.Modal AndAlso f.GetType.Name.Contains("MessageBox") Then
                                       t.Stop()
                                       f.DialogResult = answer
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ' A Private step of modInitialize, run as the program's start runs it.
    Sub RunStartupStep(ByVal name As String)
        GetType(modInitialize).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing)
    End Sub

End Module
