' Linking an eBay account: frmNewUser signs in for a session, fetches the token and stores the account with
' its first preference set; Change User to an added account.
Public Class NewUserTests

    <Fact>
    Public Sub LinkingAnAccountStoresItsTokenAndMakesItCurrent()
        NewDataFolder("newuser")
        Try
            Dim frm As New frmNewUser
            frm.Context = New eBay.Service.Core.Sdk.ApiContext
            frm.SiteId = eBay.Service.Core.Soap.SiteCodeType.UK
            frm.eBayUserName = "uk_seller"
            Assert.True(frm.LinkAccount())

            ' One Users row with the token the context now holds, current now and at the next start.
            Dim rs As ADODB.Recordset = cDatabase.GetRecordSet("Select * from Users")
            Assert.Equal("uk_seller", rs.Fields("UserName").Value)
            Assert.Equal(frm.Context.ApiCredential.eBayToken, rs.Fields("Token").Value)
            Assert.Equal(CInt(eBay.Service.Core.Soap.SiteCodeType.UK), CInt(rs.Fields("SiteId").Value))
            Dim userId As Long = rs.Fields("UserID").Value
            rs.Close()
            Assert.Equal(userId, [Global].CurrentUserID)
            Assert.Equal(userId, CLng(cDatabase.GetScalar("Select NewUserID from CurrentSettings")))
            Assert.Equal(eBay.Service.Core.Soap.SiteCodeType.UK, frm.Context.Site)
            Assert.Equal("Active", New eBay.Service.Call.GetTokenStatusCall(frm.Context).GetTokenStatus().Status)

            ' Renewing the token keeps the same row and replaces the token on it.
            Dim oldToken As String = frm.Context.ApiCredential.eBayToken
            Assert.True(frm.LinkAccount())
            Assert.Equal(1, CInt(cDatabase.GetScalar("Select count(*) from Users")))
            Assert.NotEqual(oldToken, frm.Context.ApiCredential.eBayToken)
            Assert.Equal(frm.Context.ApiCredential.eBayToken, cDatabase.GetScalar("Select Token from Users"))
            frm.Dispose()
        Finally
            [Global].cnn.Close()
        End Try
    End Sub

    ' The account's preference set, as Create Listing's List Item reads it (fillItem) and as Admin >
    ' Preferences opens on it; both fail for an account that has none.
    Private Shared Sub AssertCanList(ByVal ctx As eBay.Service.Core.Sdk.ApiContext)
        Assert.Equal(5, New cReturnsPolicy().getMaxShippingTime())
        Dim prefs As New frmPreferences
        prefs.Context = ctx
        prefs.Show()
        Assert.Equal("Default", prefs.cmbPreferenceName.Text)
        Assert.Equal("5", prefs.cboDispatchTimeMax.Text)
        prefs.Close()
    End Sub

    <Fact>
    Public Sub EveryNewAccountCanListAtOnce()
        NewDataFolder("newuser")
        Try
            ' The first-run wizard's account, loaded as the start then does (InitializeDalriRa).
            Dim frm As New frmNewUser
            frm.Context = New eBay.Service.Core.Sdk.ApiContext
            frm.SiteId = eBay.Service.Core.Soap.SiteCodeType.UK
            frm.eBayUserName = "first_seller"
            Assert.True(frm.LinkAccount())
            RunStartupStep("CheckForNewUser")
            modInitialize.GetUserInfo()
            AssertCanList(frm.Context)

            ' Admin > Options > Users > Add New User keeps the current account; Change User then
            ' switches to the new one.
            cContext.Context = frm.Context
            Dim added As New frmNewUser
            added.KeepCurrentUser = True
            added.SiteId = eBay.Service.Core.Soap.SiteCodeType.UK
            added.eBayUserName = "second_seller"
            Assert.True(added.LinkAccount())
            Assert.Equal("first_seller", [Global].CurrentUserName)
            cAccounts.SetCurrentUserId(CInt(cDatabase.GetScalar("Select max(UserID) from Users")))
            RunStartupStep("CheckForNewUser")
            modInitialize.GetUserInfo()
            Assert.Equal("second_seller", [Global].CurrentUserName)
            AssertCanList(frm.Context)

            ' Reset Token signed in under another account's name switches to that account at once.
            Dim renewed As New frmNewUser
            renewed.Context = frm.Context
            renewed.SiteId = eBay.Service.Core.Soap.SiteCodeType.UK
            renewed.eBayUserName = "first_seller"
            Assert.True(renewed.LinkAccount())
            AssertCanList(frm.Context)
        Finally
            [Global].cnn.Close()
        End Try
    End Sub

End Class
