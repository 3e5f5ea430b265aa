Imports ADODB
Public Class Alert

    Public Shared ShowLevel As Integer = 3
    Public Shared RestoreLevel As Integer = 3

    ''' <summary>
    ''' A smaller number means higher priority. Some values are shared: sBid and sCheckoutComplete
    ''' are both 3, and sSold and sPaid are both 2.
    ''' </summary>
    Enum AlertPriority
        'set priorities as numbers, smaller is higher priority:

        'bid
        sBid = 3

        sQuestion = 1

        sWatcher = 5

        'item sold
        sSold = 2

        'check out complete
        sCheckoutComplete = 3

        'paid
        sPaid = 2
    End Enum

    ''' <summary>
    ''' AlertLog stores these names as text through ToString, and queries match on those names.
    ''' Renaming a member stops existing rows from matching. The buying members run from 50 to 54.
    ''' </summary>
    Enum AlertType
        'for selling

        sBid

        sFeedbackPositive

        sFeedbackNeutral

        sFeedbackNegative

        sSellItemSold

        sSellItemUnsold

        sSellQuestion

        sPaid

        sSecondChanceOffer 'i don't think this is a selling alert

        sWatcher

        sScheduledItemListed

        sCheckoutComplete


        'for buying
        bBidOutbid = 50
        bBidItemClosing
        bBidItemEnd
        bBidItemWon
        bBidItemLost


    End Enum

    ''' <summary>
    ''' Result of GetSellingAlerts. NumItems = 0 means no alert is pending.
    ''' </summary>
    Public Structure SellingAlertType
        Dim AlertType As Alert.AlertType
        Dim NumItems As Integer
        Dim Priority As Integer
    End Structure

    Public Structure Alerts

        Dim AlertType As AlertType 'Eg New Feedback, Sold Item

        Dim AlertPriority As Integer 'Higher Priotity Higher Number

        Dim AlertTime As Date 'Time Created

        Dim AlertExpiry As Date 'If Old Don't show it

        Dim AlertText As String ' eg Relist Your Item

        Dim AlertLink As String 'Link to frmListing or frmFeedbackMatrix

    End Structure

#Region "AlertLog"

    Public AlertMapping() As Integer = New Integer() {2, _
                                                      3, _
                                                      3, _
                                                      3, _
                                                      2, _
                                                      3, _
                                                      1, _
                                                      2, _
                                                      2, _
                                                      3, _
                                                      3, _
                                                      2, _
                                                      3, _
                                                      3, _
                                                      2, _
                                                      3, _
                                                      1}

    Private Shared LastIdTicks As Long = 0
    Private Shared ReadOnly IdLock As New Object

    ''' <summary>
    ''' The row ID is the current time in ticks, as text, moved past the last ID when needed; MarkNotified finds the row by it. Each row
    ''' counts as one item, and rows start with Notified = False. Selling alerts keep the default
    ''' TransactionId "0".
    ''' </summary>
    Public Shared Sub AddAlert(ByVal AlertType As AlertType, ByVal ItemId As String, ByVal Priority As Integer, Optional ByVal TransactionId As String = "0")
        'adds alert to alertlog table based on notification response on the server side
        Dim db As New cDatabase

        db.UpdateInit()

        Dim IdTicks As Long = Now.Ticks
        SyncLock IdLock
            If IdTicks <= LastIdTicks Then IdTicks = LastIdTicks + 1
            LastIdTicks = IdTicks
        End SyncLock
        db.UpdateAdd("ID", IdTicks.ToString)
        db.UpdateAdd("AlertType", AlertType.ToString)
        db.UpdateAdd("UserId", CurrentUserID)
        db.UpdateAdd("NumItems", 1)
        db.UpdateAdd("ItemId", ItemId)
        db.UpdateAdd("Priority", Priority)
        db.UpdateAdd("TransactionId", TransactionId)
        db.UpdateAdd("AlertTime", Now)
        db.UpdateAdd("Notified", False)
        Dim retval As Integer = db.CreateWrite("AlertLog", "").RecordsAffected

    End Sub

    ''' <summary>
    ''' Complete checkout with a paid time and NoPaymentFailure logs sPaid. Complete checkout with
    ''' no paid time logs sCheckoutComplete. Complete checkout with a paid time but another payment
    ''' status logs nothing. Any other checkout status logs sSellItemSold. Each type is logged at
    ''' most once per item and transaction. The status strings must equal the SDK enum names.
    ''' </summary>
    Public Shared Sub CheckLogSoldAlert(ByVal ItemId As String, ByVal TransactionId As String, ByVal NumSold As Integer, ByVal PaidTimeSpecified As Boolean, ByVal PaidStatus As String, ByVal CheckoutStatus As String)
        'checks whether item was sold/paid and logs appropriate alert
        'V2.1
        If CheckoutStatus = eBay.Service.Core.Soap.CheckoutStatusCodeType.CheckoutComplete.ToString Then
            If PaidTimeSpecified Then
                If PaidStatus = eBay.Service.Core.Soap.PaymentStatusCodeType.NoPaymentFailure.ToString Then
                    'already paid
                    If CheckAlreadyLogged(ItemId, TransactionId, AlertType.sPaid) Then
                        Exit Sub 'already logged
                    Else
                        AddAlert(AlertType.sPaid, ItemId, AlertPriority.sPaid, TransactionId)
                    End If
                End If
            Else 'not paid - not even sure if this state exists!
                If CheckAlreadyLogged(ItemId, TransactionId, AlertType.sCheckoutComplete) Then
                    Exit Sub 'already logged
                Else
                    AddAlert(AlertType.sCheckoutComplete, ItemId, AlertPriority.sCheckoutComplete, TransactionId)
                End If
            End If
        Else
            If CheckAlreadyLogged(ItemId, TransactionId, AlertType.sSellItemSold) Then
                Exit Sub 'already logged
            Else
                AddAlert(AlertType.sSellItemSold, ItemId, AlertPriority.sSold, TransactionId)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Compares the current counts with the stored ones. Only a rise raises an alert, and one rise
    ''' gives one row: bids going from 2 to 5 add a single sBid alert.
    ''' </summary>
    Public Shared Sub CheckLogSellingAlert(ByVal ItemId As String, ByVal NumBids As Integer, ByVal NumQuestions As Integer, ByVal NumWatchers As Integer)
        'checks for changes to number of questions/watchers/bids - covers various alert types
        Dim StoredNumber As Integer = 0
        Dim sc As New cSellingCalls

        'bids: check whether new bids
        StoredNumber = sc.GetNumBids(ItemId)
        If NumBids > StoredNumber Then
            AddAlert(Alert.AlertType.sBid, ItemId, Alert.AlertPriority.sBid)
        End If

        'questions: check whether new questions
        StoredNumber = sc.GetNumQuestions(ItemId)
        If NumQuestions > StoredNumber Then
            AddAlert(Alert.AlertType.sSellQuestion, ItemId, Alert.AlertPriority.sQuestion)
        End If

        'watching: check whether new watchers
        StoredNumber = sc.GetNumWatchers(ItemId)
        If NumWatchers > StoredNumber Then
            AddAlert(Alert.AlertType.sWatcher, ItemId, Alert.AlertPriority.sWatcher)
        End If

    End Sub

    ''' <summary>
    ''' Returns the first type with pending alerts, in this fixed order, which does not follow the
    ''' AlertPriority numbers. Only that type's rows are marked notified, and the other types wait
    ''' for later calls. When none are pending, the result has NumItems 0 and AlertType
    ''' sSellItemSold.
    ''' </summary>
    Public Shared Function GetSellingAlerts() As SellingAlertType
        'check for all types of user alerts
        'this can be extended to cover more and different types of alerts

        'check alert types in order of priority

        Dim db As New cDatabase
        Dim SellingAlert As New SellingAlertType
        Dim AlertCheck As AlertType

        SellingAlert = Nothing

        AlertCheck = AlertType.sSellQuestion
        SellingAlert = CheckAlert(AlertCheck)
        If SellingAlert.NumItems > 0 Then
            Return SellingAlert
        End If

        AlertCheck = AlertType.sBid
        SellingAlert = CheckAlert(AlertCheck)
        If SellingAlert.NumItems > 0 Then
            Return SellingAlert
        End If

        AlertCheck = AlertType.sWatcher
        SellingAlert = CheckAlert(AlertCheck)
        If SellingAlert.NumItems > 0 Then
            Return SellingAlert
        End If

        AlertCheck = AlertType.sPaid
        SellingAlert = CheckAlert(AlertCheck)
        If SellingAlert.NumItems > 0 Then
            Return SellingAlert
        End If

        AlertCheck = AlertType.sCheckoutComplete
        SellingAlert = CheckAlert(AlertCheck)
        If SellingAlert.NumItems > 0 Then
            Return SellingAlert
        End If

        AlertCheck = AlertType.sSellItemSold
        SellingAlert = CheckAlert(AlertCheck)
        If SellingAlert.NumItems > 0 Then
            Return SellingAlert
        End If

        Return SellingAlert

    End Function

    ''' <summary>
    ''' Rows are marked notified as they are counted, before the caller shows anything. The returned
    ''' Priority comes from the last row read, or 0 when there are no rows. UserId is placed
    ''' unquoted in the query, so it is compared as a number.
    ''' </summary>
    Private Shared Function CheckAlert(ByVal Alert As AlertType) As SellingAlertType
        '
        'counts the not yet notified alerts of the given type in the AlertLog table
        'marks them as notified, to avoid multiple message boxes.
        '
        Dim i As Integer
        Dim Priority As Integer = 0
        Dim Rst As Recordset
        Dim Sql As String
        Dim SellingAlert As New SellingAlertType

        Sql = "Select * from AlertLog where Notified=false AND UserId=" & CurrentUserID.ToString & " AND "
        Rst = cDatabase.GetRecordSet(Sql & "AlertType=" & "'" & Alert.ToString & "'")
        Do While Not Rst.EOF
            Priority = CInt(Rst.Fields("Priority").Value)
            ' The row is kept, not deleted. CheckAlreadyLogged still finds it after notification,
            ' so sold and paid alerts are not logged twice.
            MarkNotified(CStr(Rst.Fields("ID").Value))
            i = i + 1
            Rst.MoveNext()
        Loop
        Rst.Close()

        'return number of alerts
        SellingAlert.AlertType = Alert
        SellingAlert.NumItems = i
        SellingAlert.Priority = Priority
        Return SellingAlert

    End Function

    Private Shared Sub MarkNotified(ByVal ID As String)
        'change notified to true so alert won't come up again
        Dim db As New cDatabase

        db.UpdateInit()

        db.UpdateAdd("Notified", True)
        db.UpdateWrite("AlertLog", "ID='" & Replace(ID, "'", "''") & "'")

    End Sub

    Private Shared Function CheckAlreadyLogged(ByVal ItemId As String, ByVal TransactionId As String, ByVal AlertType As AlertType) As Boolean
        'checks if alert has already been log (avoid duplicates)

        Dim Res As Boolean = False
        ' Matches on item and transaction for every user and every Notified state. Single quotes
        ' are doubled to keep the SQL literals intact.
        Dim rst As Recordset = cDatabase.GetRecordSet("Select * from AlertLog where ItemId='" & Replace(ItemId, "'", "''") & "' And TransactionId='" & Replace(TransactionId, "'", "''") & "'")
        Do While Not rst.EOF
            If rst.Fields("AlertType").Value = AlertType.ToString Then
                Res = True
                Exit Do
            End If
            rst.MoveNext()
        Loop
        rst.Close()

        Return Res

    End Function


    Public Structure AlertEntry
        Dim AlertType As Alert.AlertType
        Dim ItemID As String
        Dim TransactionID As String
        Dim NumItems As Integer 'allows for multiple of the same alert type
        Dim DisplayString As String
        Dim Acknowledged As Boolean
        Dim Expired As Boolean
        Dim Cancelled As Boolean
    End Structure

    ''' <summary>
    ''' Priority 99 is outside AlertPriority. GetSellingAlerts never checks sScheduledItemListed, so
    ''' it does not return these rows.
    ''' </summary>
    Public Shared Sub LogScheduledItem(ByVal ItemId As String)
        'when system lists an item (for scheduled relisting)
        AddAlert(Alert.AlertType.sScheduledItemListed, ItemId, 99)

        'mark priority as 99, which should mean it is the last the user sees
    End Sub

    Public Shared Function GetNextAlert() As AlertEntry


    End Function
#End Region

End Class
