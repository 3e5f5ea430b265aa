' Startup data setup, which here only initialises the sound alerts.
Imports System.Data.Odbc
Module ProjectSetup

    Sub SetupData()


        cAlerts.InitialiseSoundAlerts()

    End Sub

End Module
