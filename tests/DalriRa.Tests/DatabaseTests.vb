' The program's database over the ADODB stand-in: made from the schema on a first start, compacted and found
' again on the next start, whose upgrade steps then find nothing left to do.
Public Class DatabaseTests

    <Fact>
    Public Sub ASecondStartFindsTheSameDataAndRunsNoStepTwice()
        NewDataFolder("database")
        Dim file As String = [Global].DatabaseDir & "\dalrira.mdb"
        Assert.Equal(87, CInt(cDatabase.GetScalar("Select DatabaseVersion from DatabaseVersion")))
        Dim templates As Integer = CInt(cDatabase.GetScalar("Select Count(*) from eMailTemplates"))
        Dim packages As Integer = CInt(cDatabase.GetScalar("Select Count(*) from ShipPackages"))
        Assert.True(templates > 0 AndAlso packages > 0)
        Dim vendor As New cVendors(0)
        vendor.CompanyName = "Coin Supplies Ltd"
        Assert.True(vendor.Update())

        ' The next start compacts the file before the shared connection opens it, then upgrades.
        [Global].cnn.Close()
        DatabaseAdmin.CompactDatabase(file)
        [Global].cnn.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file)
        RunStartupStep("CheckCreateDBEntries")

        Assert.Equal(87, CInt(cDatabase.GetScalar("Select DatabaseVersion from DatabaseVersion")))
        Assert.Equal(templates, CInt(cDatabase.GetScalar("Select Count(*) from eMailTemplates")))
        Assert.Equal(packages, CInt(cDatabase.GetScalar("Select Count(*) from ShipPackages")))
        Assert.Equal("Coin Supplies Ltd", New cVendors(1).CompanyName)
    End Sub

End Class
