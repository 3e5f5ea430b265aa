Imports System.Windows.Forms

' The automation rules (frmProAutomation, frmProInventory) over rows saved the way the rule screen saves them.
Public Class AutomationTests

    <Fact>
    Public Sub RuleNamesAndRulesComeFromTheCurrentUsersRows()
        ' The Automation table comes from modInitialize's upgrade steps, as at the program's start.
        NewDataFolder("automation")

        ' Saved as frmProAutomation's SetEntity and SaveAll do: the group's fields plus UserId and the type, new rule id 0.
        For Each r In {New With {.User = 1, .Name = "Keep five up"}, New With {.User = 2, .Name = "Other user"}, New With {.User = 1, .Name = "Weekly"}}
            [Global].CurrentUserID = r.User
            Dim grp As New GroupBox
            grp.Controls.Add(New TextBox With {.Name = "tx1nvRuleName", .Text = r.Name})
            Dim ff As New cFieldFiller
            ff.Init("Select * from Automation where incAutomationId=0")
            ff.AddAdditionalValue("UserId", [Global].CurrentUserID)
            ff.AddAdditionalValue("intAutomationType", CType(cAutomation.AutomationType.FixedNumberListingsActive, Int32))
            ff.AddFields(grp)
            ff.SaveFields("Automation", "incAutomationId=0")
        Next
        [Global].CurrentUserID = 1

        Assert.Equal(3, cAutomation.CheckRuleNameExists("Weekly"))
        Assert.Equal(0, cAutomation.CheckRuleNameExists("Other user"))
        Assert.Equal(0, cAutomation.CheckRuleNameExists("New rule"))
        Dim rules As Collection = cAutomation.GetRules
        Assert.Equal(2, rules.Count)
        Assert.Equal("Keep five up", rules(1).Name)
        Assert.Equal(3, CInt(rules(2).ItemData))
    End Sub

    <Fact>
    Public Sub TheInventoryTemplateListHoldsTheCurrentUsersSavedItems()
        NewDataFolder("automation")
        ' ListedItems rows as a stored listing leaves them; the one without a listing type is no saved item.
        Dim db As New cDatabase
        For Each r In {New With {.User = 1, .Title = "Tin whistle", .Type = "Chinese"}, New With {.User = 2, .Title = "Other user", .Type = "Chinese"}, New With {.User = 1, .Title = "No type", .Type = CStr(Nothing)}}
            db.UpdateInit()
            db.UpdateAdd("UserID", r.User)
            db.UpdateAdd("ItemTitle", r.Title)
            If r.Type IsNot Nothing Then db.UpdateAdd("ListingType", r.Type)
            db.CreateWrite("ListedItems", "")
        Next

        ' As frmProInventory fills its template list.
        Dim items As Collection = cSavedItems.GetSavedItems
        Assert.Equal(1, items.Count)
        Assert.Equal("Tin whistle", items(1).Name)
    End Sub

End Class
