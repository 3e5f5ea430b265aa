Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

' The Sold view: a buyer's purchase fetched into Winners, marked paid and shipped through CompleteSale, its invoice,
' the e-mail to its buyer, a reply to a member's message and the feedback comments saved after it.
Public Class SoldTests

    ' A sale on the site fetched by the Sold view's refresh: its item and transaction ids.
    Private Shared Function SaleFetched() As String()
        NewDataFolder("sold")
        Dim ctx As New ApiContext
        ctx.ApiCredential.eBayAccount.UserName = "seller1"
        cContext.Context = ctx
        Dim it As New ItemType With {.Title = "Victorian crown coin", .ListingType = ListingTypeCodeType.FixedPriceItem, .ListingDuration = "Days_7", .Quantity = 1, .Currency = CurrencyCodeType.GBP}
        it.PrimaryCategory = New CategoryType With {.CategoryID = "1001"}
        it.StartPrice = New AmountType With {.Value = 25, .currencyID = CurrencyCodeType.GBP}
        Dim id As String = StandIn.AddListing("seller1", it)
        Dim txn As String = StandIn.AddPurchase(id, "buyer1")
        Call New cSellingStatus With {.Context = ctx}.GetSelling(Nothing)
        Return {id, txn}
    End Function

    Private Shared Function SiteSale() As TransactionType
        Return New eBay.Service.Call.GetSellerTransactionsCall(cContext.Context).GetSellerTransactions(Now.AddDays(-1), Now.AddDays(1))(0)
    End Function

    <Fact>
    Public Sub ASaleIsMarkedPaidAndShippedThenUnpaidOnTheSite()
        Dim sale As String() = SaleFetched()
        Const Shipped As String = "Select Shipped from Winners where ListingId=? and TransactionId=?"
        Assert.False(CBool(SellingTests.Scalar(Shipped, sale(0), sale(1))))

        ' As frmProSold sends it when the sale is marked dispatched: paid and shipped.
        Dim cs As New CompleteSale With {.Context = cContext.Context}
        Dim status As CompleteSale.UpdateStatusType
        status.Paid = True
        status.Shipped = True
        Assert.True(cs.CompleteSale(sale(0), sale(1), status))
        Assert.True(SiteSale().PaidTimeSpecified)
        Assert.True(SiteSale().ShippedTimeSpecified)
        Call New cSellingStatus With {.Context = cContext.Context}.GetSelling(Nothing)
        Assert.True(CBool(SellingTests.Scalar(Shipped, sale(0), sale(1))))

        ' The Paid icon clicked again: the site marks the sale unpaid and keeps it shipped.
        status.Paid = False
        Assert.True(cs.CompleteSale(sale(0), sale(1), status))
        Assert.False(SiteSale().PaidTimeSpecified)
        Assert.Equal(PaidStatusCodeType.NotPaid, SiteSale().BuyerPaidStatus)
        Assert.True(SiteSale().ShippedTimeSpecified)

        ' A sale the site does not know fails without throwing.
        Assert.False(cs.CompleteSale(sale(0), "999", status))
    End Sub

    <Fact>
    Public Sub TheShippedIconMarksTheSaleShippedOnTheSite()
        Dim sale As String() = SaleFetched()
        ' The main window's Sold view, its sale's Shipped icon clicked as the user does.
        CurrentSellingEntity = cEntities.SellingEntityType.SoldItems
        Using frm As New frmProSold
            frm.Show()
            Assert.Equal(sale(1), frm.TableModel1(0, 15).Text)
            frm.XPTable.FocusedCell = New XPTable.Models.CellPos(0, 12)
            GetType(frmProSold).GetMethod("XPable_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm.XPTable, EventArgs.Empty})
        End Using
        Assert.True(CBool(SellingTests.Scalar("Select Shipped from Winners where ListingId=? and TransactionId=?", sale(0), sale(1))))
        Assert.True(SiteSale().ShippedTimeSpecified)
    End Sub

    <Fact>
    Public Sub AnInvoicePrintsForAnAccountWithoutInvoiceSettings()
        Dim sale As String() = SaleFetched()
        Assert.Equal(0, CInt(cDatabase.GetScalar("Select count(*) from Invoices")))
        ' The page as the printer hands it to the invoice's PrintPage handler.
        Using page As New Bitmap(850, 1100), g As Graphics = Graphics.FromImage(page)
            Dim e As New PrintPageEventArgs(g, New Rectangle(20, 0, 780, 1100), New Rectangle(0, 0, 850, 1100), Nothing)
            ' Its constructor asks the printer for the paper size, and no printer is installed here: the invoice is
            ' made without it and given the fields that the constructor sets.
            Dim invoice As Object = Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(cInvoicePrint))
            For Each f As KeyValuePair(Of String, Object) In New Dictionary(Of String, Object) From {{"c_invoices", New cInvoices}, {"PrintStrings", New Collection}, {"m_itemid", sale(0)}, {"m_transactionid", sale(1)}}
                GetType(cInvoicePrint).GetField(f.Key, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(invoice, f.Value)
            Next
            GetType(cInvoicePrint).GetMethod("pdoc_PrintInvoice", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(invoice, {Nothing, e})
            Assert.False(e.HasMorePages)
        End Using
    End Sub

    <Fact>
    Public Sub AnEmailToTheBuyerFillsInTheRecipient()
        Dim sale As String() = SaleFetched()
        Using frm As New frmSendEmail
            frm.AddRecipient("buyer1@example.invalid", sale(0), False)
            frm.rtbMessage.Text = "Dear {TO}, thank you for buying {ITEMTITLE}."
            frm.Show()
            Assert.Equal("Dear buyer1@example.invalid, thank you for buying Victorian crown coin.", frm.rtbPreview.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnEmailOpensForSixSetTextsWithEveryMergeField()
        Dim sale As String() = SaleFetched()
        ' Six set texts, saved as Options > Set Text saves them; the e-mail screen has buttons for five.
        For n As Integer = 1 To 6
            Dim db As New cDatabase
            db.UpdateInit()
            db.UpdateAdd("SetText", "Thank you, {TO}.")
            db.UpdateAdd("AccountId", 0)
            db.UpdateAdd("SetTextName", "Text " & n)
            db.UpdateOrCreateWrite("SetText", "SetTextId=0")
        Next
        Using frm As New frmSendEmail
            frm.AddRecipient("buyer1@example.invalid", sale(0), False)
            frm.Show()
            Assert.Equal("Text 5", frm.tsbSetText5.Text)
            ' The last merge field is offered too.
            Assert.Contains("COMPANYNAME", frm.cmnuSetText.Items.Cast(Of ToolStripItem).Select(Function(x) x.Text))
        End Using
    End Sub

    <Fact>
    Public Sub AReplyToASellersAnswerIsSentAsAnEbayMessage()
        Dim ctx As ApiContext = NewSeller("reply", SiteCodeType.US)
        Dim it As New ItemType With {.Title = "Pewter jug", .ListingType = ListingTypeCodeType.FixedPriceItem, .ListingDuration = "Days_7", .Quantity = 1, .Currency = CurrencyCodeType.USD}
        it.PrimaryCategory = New CategoryType With {.CategoryID = "1001"}
        it.StartPrice = New AmountType With {.Value = 12, .currencyID = CurrencyCodeType.USD}
        Dim id As String = StandIn.AddListing("seller2", it)
        ' The user asks seller2 a question and seller2 answers it.
        Dim q As String = StandIn.AddQuestion(id, "seller1", "Postage", "Do you post abroad?")
        Dim seller2 As New ApiContext
        seller2.ApiCredential.eBayAccount.UserName = "seller2"
        Call New cMyMessages With {.Context = seller2}.AddMemberMessageRTQ(q, id, "seller1", "Yes, to Europe.", False, False, False)
        Dim answer As MemberMessageType = New eBay.Service.Call.GetMemberMessagesCall(ctx).GetMemberMessages(id, MessageTypeCodeType.ResponseToASQQuestion, MessageStatusTypeCodeType.CustomCode, False, Date.MinValue, Date.MinValue, Nothing, "", "")(0).Question
        Using frm As New frmReply
            frm.MailContext.MessageId = answer.MessageID
            frm.MailContext.ParentMessageId = answer.MessageID
            frm.MailContext.MessageType = answer.MessageType.ToString
            frm.MailContext.Sender = "seller2"
            frm.MailContext.Subject = answer.Subject
            frm.MailContext.ItemId = id
            frm.Show()
            Assert.True(frm.radSendeBayMsgs.Checked)
            frm.rtbMessage.Text = "Thank you, I will buy it."
            ' Send, its message box answered as the user does.
            AnswerNextMessageBox(DialogResult.OK)
            GetType(frmReply).GetMethod("tsbSend_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm.tsbSend, EventArgs.Empty})
        End Using
        Dim got As MemberMessageExchangeTypeCollection = New eBay.Service.Call.GetMemberMessagesCall(seller2).GetMemberMessages(id, MessageTypeCodeType.All, MessageStatusTypeCodeType.CustomCode, False, Date.MinValue, Date.MinValue, Nothing, "", "seller1")
        Assert.Contains("Thank you, I will buy it.", got.Select(Function(m) m.Question.Body))
    End Sub

    <Fact>
    Public Sub ASavedSellingCommentIsOfferedForPositiveFeedback()
        NewDataFolder("feedback")
        Using frm As New frmProFeedback
            frm.TabControl1.SelectedTab = frm.tabSelling
            Dim run As Func(Of String, Object(), Object) = Function(name, args) GetType(frmProFeedback).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, args)
            ' Leave Feedback saves the comment; its question is answered Yes (specific to selling).
            Dim answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms
                                            If TypeOf f Is frmDialog Then answer.Stop() : CType(f, frmDialog).btnYes.PerformClick() : Exit For
                                        Next
                                    End Sub
            answer.Start()
            run("SaveFeedbackText", {"Quick payment, thank you"})
            run("FillFeedbackCombo", Nothing)
            Assert.Contains("Quick payment, thank you", frm.cmbComment.Items.Cast(Of Object).Select(Function(x) CStr(x)))
            ' Random (Positive) gives it from the first call on, and again after the last one.
            Assert.Equal("Quick payment, thank you", run("GetNextFeedback", Nothing))
            Assert.Equal("Quick payment, thank you", run("GetNextFeedback", Nothing))
        End Using
    End Sub

    ' The feedback window opened from the status panel: Random hands out the tab's own positive comments in turn.
    Private Shared Function FeedbackForm(ByVal ParamArray sellingComments As String()) As frmFeedback
        NewDataFolder("feedback")
        For Each c As String In sellingComments
            SaveComment(c, 2)
        Next
        Dim frm As New frmFeedback
        frm.TabControl1.SelectedTab = frm.tabSelling
        Return frm
    End Function

    ' A positive comment as Leave Feedback saves it, specific to buying (1) or selling (2).
    Private Shared Sub SaveComment(ByVal text As String, ByVal buySell As Integer)
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("FeedbackText", text)
        db.UpdateAdd("FeedbackBuySell", buySell)
        db.CreateWrite("FeedbackText", "")
    End Sub

    Private Shared Function NextRandom(ByVal frm As frmFeedback) As String
        Return CStr(GetType(frmFeedback).GetMethod("GetNextFeedback", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing))
    End Function

    <Fact>
    Public Sub RandomFeedbackGivesEachCommentInTurnFromTheFirstItem()
        Using frm As frmFeedback = FeedbackForm("Great buyer", "Fast payment")
            Assert.Equal({"Great buyer", "Fast payment", "Great buyer"}, {NextRandom(frm), NextRandom(frm), NextRandom(frm)})
        End Using
    End Sub

    <Fact>
    Public Sub RandomFeedbackFindsACommentSavedAfterItFoundNone()
        Using frm As frmFeedback = FeedbackForm()
            ' None yet: the caller sends the typed text, and Leave Feedback saves it for selling.
            Assert.Equal("", NextRandom(frm))
            SaveComment("Great buyer", 2)
            Assert.Equal("Great buyer", NextRandom(frm))
        End Using
    End Sub

    <Fact>
    Public Sub RandomFeedbackFollowsTheTypeAndTabChosenAfterIt()
        Using frm As frmFeedback = FeedbackForm("Great buyer")
            SaveComment("Fast seller", 1)
            Assert.Equal("Great buyer", NextRandom(frm))
            ' The user switches tabs on screen, where the tab control has its window.
            Dim onScreen As IntPtr = frm.TabControl1.Handle
            frm.TabControl1.SelectedTab = frm.tabPurchasing
            Assert.Equal("Fast seller", NextRandom(frm))
            ' No negative comments are kept: the caller sends the typed text.
            frm.rbNegative.Checked = True
            Assert.Equal("", NextRandom(frm))
        End Using
    End Sub

    <Fact>
    Public Sub AFailedAwaitingFeedbackCallGivesNoItems()
        NewDataFolder("feedback")
        ' The site's answer cannot be read, so the call fails.
        IO.File.WriteAllText(StandIn.StatePath, "no state")
        StandIn.StatePath = StandIn.StatePath
        Assert.Empty(New cFeedback With {.context = New ApiContext}.GetAllItemsAwaitingFeedback())
    End Sub

End Class
