' The data folder each test starts from, as the program's start leaves it: a new folder holding the site's
' state and a database made from the schema and brought up to date by the program's own upgrade steps.
Friend Module TestData

    Function NewDataFolder(ByVal name As String) As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "dalrira-" & name & "-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(dir)
        eBay.Service.Core.Sdk.StandIn.StatePath = IO.Path.Combine(dir, "eBayStandIn.xml")
        eBay.Service.Core.Sdk.StandIn.Reset()
        If [Global].cnn.State <> ADODB.ObjectStateEnum.adStateClosed Then [Global].cnn.Close()
        [Global].cnn.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(dir, "dalrira.mdb"))
        modInitialize.InitializeAPI()
        RunStartupStep("CheckCreateDBEntries")
        [Global].CurrentUserID = 1
        Return dir
    End Function

    ' A Private step of modInitialize, run as the program's start runs it.
    Sub RunStartupStep(ByVal name As String)
        GetType(modInitialize).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing)
    End Sub

End Module
