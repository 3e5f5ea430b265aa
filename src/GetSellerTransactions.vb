Imports eBay.Service.Call
Imports eBay.Service.Core.Soap

''' <summary>
''' Fetches the seller's eBay transactions, copies each into a SellerTransactionType structure, and
''' writes buyers, Winners rows and missing Listings rows through the cnn connection. The
''' GetNumber... functions then count stored rows for the current user. All SQL is built as text,
''' with date cutoffs in Jet #...# literal form.
''' </summary>
Public Class GetSellerTransactions
    ''' <summary>
    ''' The API context is handed to every GetSellerTransactionsCall and to GetItemDetails when a
    ''' missing listing has to be fetched, so it must be set before either fetch method runs.
    ''' </summary>
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Dim DaysOld As Integer = 14
    ''' <summary>
    ''' Built once, when the instance is created, as a cutoff one month before that moment. The
    ''' cutoff does not move while the object lives, so long-lived instances count against an ever
    ''' older window. The backslashes in the format keep "/" and ":" literal, so regional date
    ''' separators cannot change the #MM/dd/yyyy HH:mm:ss# literal.
    ''' </summary>
    Dim TimeConstraintStr As String = " and EndTime > #" & Format(DateAdd(DateInterval.Month, -1, Now), "MM\/dd\/yyyy HH\:mm\:ss") & "#"
    ''' <summary>
    ''' The initial value uses construction time as the cutoff. GetNumberSelling rebuilds this
    ''' string on every call, so the cutoff it actually applies is the time of that call.
    ''' </summary>
    Dim TimeConstraintStr2 As String = " and EndTime > #" & Format(Now(), "MM\/dd\/yyyy HH\:mm\:ss") & "#"

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a '...' SQL literal, e.g. O'Neil
    ''' becomes O''Neil. Columns that go through removebadchars instead do not pass through this
    ''' function.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' Counts the current user's listings that still have unsold quantity and whose EndTime is
    ''' later than the fixed one-month cutoff. It walks the recordset row by row rather than reading
    ''' RecordCount.
    ''' </summary>
    Function GetNumberUnSold() As Integer
        Dim SQL As String = ""
        Dim n As Integer = 0

        ' Each counter opens its own recordset on the shared cnn connection with a static cursor
        ' and closes it before returning.
        Dim RS As New ADODB.Recordset
        RS.ActiveConnection = cnn
        RS.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        SQL = "Select * from listings where UserID=" & CurrentUserID.ToString & " and QuantitySold < Quantity"

        SQL = SQL & TimeConstraintStr
        RS.Open(SQL)
        ' An empty result leaves EOF true at once, so the count is 0.
        While Not RS.EOF
            n = n + 1
            RS.MoveNext()
        End While
        RS.Close()
        Return n
    End Function
    ''' <summary>
    ''' Counts Winners rows joined to their Listings row, with both sides owned by the current user
    ''' and the listing ending after the one-month cutoff. Winners holds one row per transaction, so
    ''' a listing with three buyers adds 3.
    ''' </summary>
    Function GetNumberSold() As Integer
        Dim SQL As String = ""
        Dim n As Integer = 0

        Dim RS As New ADODB.Recordset
        RS.ActiveConnection = cnn
        RS.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        SQL = "Select * from Winners,listings where winners.UserID=" & CurrentUserID.ToString & " AND winners.listingid=listings.listingid and listings.userid=" & CurrentUserID.ToString

        SQL = SQL & TimeConstraintStr
        RS.Open(SQL)
        While Not RS.EOF
            n = n + 1
            RS.MoveNext()
        End While
        RS.Close()
        Return n
    End Function
    ''' <summary>
    ''' Uses the same unsold condition as GetNumberUnSold, but keeps only listings whose EndTime is
    ''' still in the future at call time.
    ''' </summary>
    Function GetNumberSelling() As Integer
        Dim SQL As String = ""
        Dim n As Integer = 0

        Dim RS As New ADODB.Recordset
        RS.ActiveConnection = cnn
        RS.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        SQL = "Select * from listings where UserID=" & CurrentUserID.ToString & " And (QuantitySold < Quantity) "

        ' The cutoff is rebuilt here, so it equals Now at each call instead of the construction
        ' time.
        TimeConstraintStr2 = " and EndTime > #" & Format(Now(), "MM\/dd\/yyyy HH\:mm\:ss") & "#"
        SQL = SQL & TimeConstraintStr2
        RS.Open(SQL)

        While Not RS.EOF
            n = n + 1
            RS.MoveNext()
        End While
        RS.Close()
        Return n
    End Function
    ''' <summary>
    ''' Counts, among the same joined rows as GetNumberSold, the transactions that have a paid time
    ''' but are not marked shipped.
    ''' </summary>
    Function GetNumberToPost() As Integer
        Dim SQL As String = ""
        Dim n As Integer = 0

        Dim RS As New ADODB.Recordset
        RS.ActiveConnection = cnn
        RS.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        SQL = "Select * from Winners,listings where winners.UserID=" & CurrentUserID.ToString & " AND winners.listingid=listings.listingid and listings.userid=" & CurrentUserID.ToString

        SQL = SQL & TimeConstraintStr
        RS.Open(SQL)
        While Not RS.EOF
            ' PaidTimeSpecified and Shipped are the Winners columns WriteToDB fills. Shipped is
            ' True only when the API reported a shipped time.
            If RS.Fields.Item("PaidTimeSpecified").Value = True Then
                If RS.Fields.Item("Shipped").Value = False Then
                    n = n + 1
                End If
            End If
            RS.MoveNext()
        End While
        RS.Close()
        Return n
    End Function
    ''' <summary>
    ''' Counts transactions whose checkout is complete but that have no paid time recorded.
    ''' </summary>
    Function GetNumberWaitingPayment() As Integer
        Dim SQL As String = ""
        Dim n As Integer = 0

        Dim RS As New ADODB.Recordset
        RS.ActiveConnection = cnn
        RS.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        SQL = "Select * from Winners,listings where winners.UserID=" & CurrentUserID.ToString & " AND winners.listingid=listings.listingid and listings.userid=" & CurrentUserID.ToString

        SQL = SQL & TimeConstraintStr
        RS.Open(SQL)
        While Not RS.EOF
            If RS.Fields.Item("PaidTimeSpecified").Value = False Then
                ' WriteToDB stores the checkout status as the enum member's name, so the column is
                ' compared with the name string rather than the numeric value.
                If RS.Fields.Item("CheckOutStatus").Value = CheckoutStatusCodeType.CheckoutComplete.ToString Then
                    n = n + 1
                End If
            End If
            RS.MoveNext()
        End While
        RS.Close()
        Return n
    End Function
    ''' <summary>
    ''' Counts transactions whose stored checkout status is BuyerRequestsTotal.
    ''' </summary>
    Function GetNumberRequestTotal() As Integer
        Dim SQL As String = ""
        Dim n As Integer = 0

        Dim RS As New ADODB.Recordset
        RS.ActiveConnection = cnn
        RS.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        SQL = "Select * from Winners,listings where winners.UserID=" & CurrentUserID.ToString & " AND winners.listingid=listings.listingid and listings.userid=" & CurrentUserID.ToString

        SQL = SQL & TimeConstraintStr
        RS.Open(SQL)
        While Not RS.EOF
            If RS.Fields.Item("CheckOutStatus").Value = CheckoutStatusCodeType.BuyerRequestsTotal.ToString Then
                n = n + 1
            End If
            RS.MoveNext()
        End While
        RS.Close()
        Return n
    End Function
    ''' <summary>
    ''' Counts every transaction whose status is anything other than CheckoutComplete. Rows counted
    ''' by GetNumberRequestTotal are therefore also counted here.
    ''' </summary>
    Function GetNumberWaitingCheckout() As Integer
        Dim SQL As String = ""
        Dim n As Integer = 0

        Dim RS As New ADODB.Recordset
        RS.ActiveConnection = cnn
        RS.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        SQL = "Select * from Winners,listings where winners.UserID=" & CurrentUserID.ToString & " AND winners.listingid=listings.listingid and listings.userid=" & CurrentUserID.ToString

        SQL = SQL & TimeConstraintStr
        RS.Open(SQL)
        While Not RS.EOF
            If RS.Fields.Item("CheckOutStatus").Value <> CheckoutStatusCodeType.CheckoutComplete.ToString Then
                n = n + 1
            End If
            RS.MoveNext()
        End While
        RS.Close()
        Return n
    End Function

    ''' <summary>
    ''' Queues GetSellerTransWriteDB on a thread-pool thread and returns immediately. The 0 passed
    ''' as state is not read by that method. The worker sets GetSoldRunning to True while it runs.
    ''' </summary>
    Public Sub StartGetSellerTransThread()
        Threading.ThreadPool.QueueUserWorkItem(AddressOf GetSellerTransWriteDB, 0)
    End Sub
    ''' <summary>
    ''' Counts Winners rows for the current user that are ready to ship. A row qualifies when
    ''' checkout is complete, Shipped is false, and the payment is either PayPal with
    ''' NoPaymentFailure or MOCC with a paid time. Unlike the instance counters, it has no time
    ''' window and no join to Listings. RecordCount can be read directly because a static ADO cursor
    ''' reports the full count, where a forward-only cursor would give -1. The function name is
    ''' assigned as the return value.
    ''' </summary>
    Shared Function GetSoldCountAwaitingShipping() As Integer
        Dim SQL As String = ""
        Dim SQL2 As String = ""

        Dim RS As New ADODB.Recordset
        RS.ActiveConnection = cnn
        RS.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        Dim PaymentSQL As String = "Select * from Winners where (([PaymentStatus]= 'NoPaymentFailure' and [PaymentType]='PayPal' ) or ([PaymentType]='MOCC' and [PaidTimeSpecified]=true)) and [CheckoutStatus]= 'CheckoutComplete'  and [Shipped]=false and [UserID]=" & CurrentUserID.ToString
        RS.Open(PaymentSQL)
        GetSoldCountAwaitingShipping = RS.RecordCount
        RS.Close()
    End Function
    ''' <summary>
    ''' For each filled entry, it inserts the buyer into eBayUsers unless a row already exists for
    ''' that buyer and listing, and otherwise only refreshes the email. It then writes a Winners row
    ''' keyed by listing, current user and transaction ID. If the listing itself is not stored, it
    ''' fetches the listing from eBay and inserts it. Any exception from the database or the item
    ''' fetch leaves this method, and entries handled before it stay written.
    ''' </summary>
    Sub WriteToDB(ByVal SellerTrans() As SellerTransactionType)
        Dim db As cDatabase
        Dim i As Integer
        Dim RecordsAffected As Object
        Dim affected As Integer
        Dim SQL As String = ""
        Dim SQLColumns As String = ""
        Dim SQLValues As String = ""

        ' One recordset serves both lookups for every entry. Each Open is matched by a Close
        ' before the next Open, because ADO will not open a recordset that is already open.
        Dim RS As New ADODB.Recordset
        RS.ActiveConnection = cnn
        RS.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        db = New cDatabase

        ' The fetch methods size the array with ReDim x(Count), which makes Count+1 slots and
        ' leaves the last one empty. Stopping at UBound-1 skips that slot. For example, 3
        ' transactions give slots 0..3, filled 0..2, and this loop runs 0 to 2.
        For i = 0 To UBound(SellerTrans) - 1
            ' An entry with an empty or missing ItemID is reported with a "Blank Entry" error and
            ' skipped. The loop then moves on to the next entry.
            If Not SellerTrans(i).ItemID = "" And Not SellerTrans(i).ItemID Is Nothing Then

                'Update Users Database
                'First Check to see if this user already exists
                SQL = "Select * from eBayUsers where ebayUserID='" & SqlText(SellerTrans(i).UserDetails.UserID) & _
                "' and ListingID='" & SqlText(SellerTrans(i).ItemID) & "'"
                ' The key is the buyer's eBay ID plus the listing, so one buyer gets a separate
                ' eBayUsers row for each listing they bought from.
                RS.Open(SQL)
                If RS.EOF Then

                    ' The column list and the value list are appended in step, so both must keep
                    ' the same order and count. The final pair closes both parentheses. Text
                    ' values are quoted after SqlText or removebadchars, while numbers and
                    ' Booleans go unquoted. A Boolean renders as True or False, and dates are
                    ' inserted as quoted current-culture text.
                    SQLColumns = "INSERT INTO eBayUsers ("
                    SQLValues = " VALUES ("
                    SQLColumns = SQLColumns & "[UserID],"
                    ' The UserID column receives the local CurrentUserID, not the buyer. The
                    ' buyer's eBay ID goes into ebayUserID below.
                    SQLValues = SQLValues & "" & CurrentUserID.ToString & ","
                    SQLColumns = SQLColumns & "[ListingID],"
                    SQLValues = SQLValues & "'" & SqlText(SellerTrans(i).ItemID) & "',"
                    SQLColumns = SQLColumns & "[ebayUserID],"
                    SQLValues = SQLValues & "'" & SqlText(SellerTrans(i).UserDetails.UserID) & "',"
                    SQLColumns = SQLColumns & "[eMail],"
                    SQLValues = SQLValues & "'" & SqlText(SellerTrans(i).UserDetails.eMail) & "',"
                    SQLColumns = SQLColumns & "[AddressOwner],"
                    SQLValues = SQLValues & "'" & SellerTrans(i).UserDetails.AddressOwner.ToString & "',"
                    SQLColumns = SQLColumns & "[AddressRecordType],"
                    SQLValues = SQLValues & "'" & SellerTrans(i).UserDetails.AddressRecordType.ToString & "',"
                    SQLColumns = SQLColumns & "[Name],"
                    SQLValues = SQLValues & "'" & removebadchars(SellerTrans(i).UserDetails.Name) & "',"
                    SQLColumns = SQLColumns & "[Phone],"
                    SQLValues = SQLValues & "'" & SqlText(SellerTrans(i).UserDetails.Phone) & "',"
                    SQLColumns = SQLColumns & "[Street],"
                    SQLValues = SQLValues & "'" & removebadchars(SellerTrans(i).UserDetails.Street) & "',"
                    SQLColumns = SQLColumns & "[Street1],"
                    SQLValues = SQLValues & "'" & removebadchars(SellerTrans(i).UserDetails.Street1) & "',"
                    SQLColumns = SQLColumns & "[Street2],"
                    SQLValues = SQLValues & "'" & removebadchars(SellerTrans(i).UserDetails.Street2) & "',"
                    SQLColumns = SQLColumns & "[CityName],"
                    SQLValues = SQLValues & "'" & removebadchars(SellerTrans(i).UserDetails.CityName) & "',"
                    SQLColumns = SQLColumns & "[StateOrProvince],"
                    SQLValues = SQLValues & "'" & removebadchars(SellerTrans(i).UserDetails.StateOrProvince) & "',"
                    SQLColumns = SQLColumns & "[PostalCode],"
                    SQLValues = SQLValues & "'" & SqlText(SellerTrans(i).UserDetails.PostalCode) & "',"
                    SQLColumns = SQLColumns & "[Country],"
                    SQLValues = SQLValues & "'" & removebadchars(SellerTrans(i).UserDetails.Country) & "',"
                    SQLColumns = SQLColumns & "[CountryName],"
                    SQLValues = SQLValues & "'" & removebadchars(SellerTrans(i).UserDetails.CountryName) & "',"
                    SQLColumns = SQLColumns & "[FeedbackScore],"
                    SQLValues = SQLValues & "" & SellerTrans(i).UserDetails.UserStanding.FeedbackScore & ","
                    SQLColumns = SQLColumns & "[GoodStanding],"
                    SQLValues = SQLValues & "" & SellerTrans(i).UserDetails.UserStanding.GoodStanding & ","
                    SQLColumns = SQLColumns & "[PrivateFeedback],"
                    SQLValues = SQLValues & "" & SellerTrans(i).UserDetails.UserStanding.PrivateFeedback & ","
                    SQLColumns = SQLColumns & "[FeedbackRatingStar],"
                    SQLValues = SQLValues & "'" & SellerTrans(i).UserDetails.UserStanding.FeebackRatingStar & "',"
                    SQLColumns = SQLColumns & "[IDVerified],"
                    SQLValues = SQLValues & "" & SellerTrans(i).UserDetails.UserStanding.IDVerified & ","
                    SQLColumns = SQLColumns & "[NewUser],"
                    SQLValues = SQLValues & "" & SellerTrans(i).UserDetails.UserStanding.NewUser & ","
                    SQLColumns = SQLColumns & "[RegistrationDate],"
                    SQLValues = SQLValues & "'" & SellerTrans(i).UserDetails.UserStanding.RegistrationDate & "',"
                    SQLColumns = SQLColumns & "[Site],"
                    SQLValues = SQLValues & "'" & SellerTrans(i).UserDetails.Site & "',"
                    SQLColumns = SQLColumns & "[Status],"
                    SQLValues = SQLValues & "'" & SellerTrans(i).UserDetails.UserStanding.Status & "',"
                    SQLColumns = SQLColumns & "[UserIDChanged],"
                    SQLValues = SQLValues & "" & SellerTrans(i).UserDetails.UserStanding.UserIDChanged & ","
                    SQLColumns = SQLColumns & "[UserIDLastChanged],"
                    SQLValues = SQLValues & "'" & SellerTrans(i).UserDetails.UserStanding.UserIDLastChanged & "',"
                    SQLColumns = SQLColumns & "[VATStatus],"
                    SQLValues = SQLValues & "'" & SellerTrans(i).UserDetails.VATStatus & "',"
                    SQLColumns = SQLColumns & "[UniqueNegativeFeedbackCount],"
                    SQLValues = SQLValues & "" & SellerTrans(i).UserDetails.UserStanding.UniqueNegativeFeedbackCount & ","
                    SQLColumns = SQLColumns & "[UniquePositiveFeedbackCount],"
                    SQLValues = SQLValues & "" & SellerTrans(i).UserDetails.UserStanding.UniquePositiveFeedbackCount & ","
                    SQLColumns = SQLColumns & "[AnalysisScore])"
                    SQLValues = SQLValues & "" & SellerTrans(i).UserDetails.UserStanding.AnalysisScore & ")"

                    SQL = SQLColumns & SQLValues
                    cnn.Execute(SQL, RecordsAffected)

                Else
                    'If the e-Mail Address has been bad because the user is no longer registered then have to goto winners trans to get email address
                    If (SellerTrans(i).UserDetails.eMail <> "") And (SellerTrans(i).UserDetails.eMail <> "Invalid Request") Then
                        ' When the row already exists, only the email is updated, and only when
                        ' the API returned one that is neither empty nor "Invalid Request". All
                        ' other buyer columns of an existing row keep their first stored values.
                        db.UpdateInit()
                        db.UpdateAdd("Email", SellerTrans(i).UserDetails.eMail)
                        db.UpdateWrite("eBayUsers", "ebayUserID='" & SqlText(SellerTrans(i).UserDetails.UserID) & _
                        "' and ListingID='" & SqlText(SellerTrans(i).ItemID) & "'")
                    End If
                End If
                RS.Close()

                ' The Winners field list is started by UpdateInit and filled by UpdateAdd, then
                ' handed to UpdateOrCreateWrite with the where-clause ListingID + current UserID +
                ' TransactionID. A transaction fetched again, as the one-hour overlap in
                ' GetSellerTransWriteDB does, is therefore written against the same key.
                db.UpdateInit()
                db.UpdateAdd("UserId", CurrentUserID)
                db.UpdateAdd("BuyerUserId", SellerTrans(i).UserDetails.UserID)
                db.UpdateAdd("TransactionId", SellerTrans(i).TransactionID)
                db.UpdateAdd("ListingId", SellerTrans(i).ItemID)
                db.UpdateAdd("CheckoutStatus", SellerTrans(i).PaymentStatus.CheckOutStatus.ToString)
                db.UpdateAdd("PaidTimeSpecified", SellerTrans(i).PaymentStatus.PaidTimeSpecified)
                ' PaidTime is added only for paid transactions. For unpaid ones the column is left
                ' out of this write.
                If SellerTrans(i).PaymentStatus.PaidTimeSpecified = True Then
                    db.UpdateAdd("PaidTime", SellerTrans(i).PaymentStatus.PaidTime)
                End If
                db.UpdateAdd("CreatedDate", SellerTrans(i).CreatedDate)
                db.UpdateAdd("PaymentType", SellerTrans(i).PaymentStatus.PaymentMethodUsed.ToString)
                db.UpdateAdd("ShippingType", SellerTrans(i).ShippingInfo.ShippingService.ToString)
                db.UpdateAdd("FinalPrice", SellerTrans(i).TransactionPrice)
                db.UpdateAdd("CurrencyId", SellerTrans(i).TransactionCurrency)
                ' The ShippingPrice column receives AmountPaid. CheckoutStatus, PaidTimeSpecified,
                ' PaymentType, PaymentStatus and Shipped written here are the columns the counting
                ' functions filter on.
                db.UpdateAdd("ShippingPrice", SellerTrans(i).AmountPaid)
                db.UpdateAdd("PaymentStatus", SellerTrans(i).PaymentStatus.eBayPaymentStatus.ToString)
                db.UpdateAdd("Shipped", SellerTrans(i).ShippingInfo.Shipped)
                db.UpdateAdd("ShippedTime", SellerTrans(i).ShippingInfo.ShippedTime)
                db.UpdateAdd("Quantity", SellerTrans(i).QuantityPurchased)
                db.UpdateAdd("FeedbackReceived", SellerTrans(i).Feedback.FeedbackReceived)
                db.UpdateAdd("FeedbackLeft", SellerTrans(i).Feedback.FeedbackLeft)
                affected = db.UpdateOrCreateWrite("Winners", "ListingID='" & SqlText(SellerTrans(i).ItemID) & "' and UserID=" & CurrentUserID.ToString & " and TransactionID='" & SqlText(SellerTrans(i).TransactionID) & "'").RecordsAffected

                ' Checks whether the current user's Listings table already holds this item.
                SQL = "Select * from Listings where ListingID='" & SqlText(SellerTrans(i).ItemID) & "' and UserID=" & CurrentUserID.ToString
                RS.Open(SQL)
                ' Finally closes the recordset even when GetItemInfo or the INSERT throws, so the
                ' exception leaves with nothing left open.
                Try
                If RS.EOF Then
                    'if the listing is not in the database.  Retrieve the details and add it.
                    Dim ListingItem As New GetItemDetails
                    ListingItem.Context = Context
                    ListingItem.itemid = SellerTrans(i).ItemID
                    Dim info As GetItemDetails.GetItemType
                    info = ListingItem.GetItemInfo

                    'Write all of the information
                    SQLColumns = "INSERT INTO Listings ("
                    SQLValues = " VALUES ("
                    SQLColumns = SQLColumns & "[UserID],"
                    SQLValues = SQLValues & "" & CurrentUserID.ToString & ","
                    SQLColumns = SQLColumns & "[ListingID],"
                    SQLValues = SQLValues & "'" & SqlText(SellerTrans(i).ItemID) & "',"
                    SQLColumns = SQLColumns & "[StartPrice],"
                    ' Invariant culture keeps "." as the decimal mark. Under a comma culture, 12.5
                    ' would otherwise become 12,5 and split into two SQL values, shifting every
                    ' later column.
                    SQLValues = SQLValues & "" & info.StartPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                    SQLColumns = SQLColumns & "[CurrencyId],"
                    ' The currency is inserted without quotes, while the times below are inserted
                    ' as quoted text from Date's default string conversion.
                    SQLValues = SQLValues & "" & info.CurrentPriceCurrency & ","
                    SQLColumns = SQLColumns & "[ReservePrice],"
                    SQLValues = SQLValues & "" & info.ReservePrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                    SQLColumns = SQLColumns & "[BuyItNowPrice],"
                    SQLValues = SQLValues & "" & info.BuyItNowPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                    SQLColumns = SQLColumns & "[DonateToCharity],"
                    SQLValues = SQLValues & "" & info.Charity.DonateToCharity & ","
                    SQLColumns = SQLColumns & "[DonateToCharityName],"
                    SQLValues = SQLValues & "'" & SqlText(info.Charity.DonateToCharityName) & "',"
                    SQLColumns = SQLColumns & "[DonateCharityPercentage],"
                    SQLValues = SQLValues & "" & info.Charity.DonateCharityPercentage & ","
                    SQLColumns = SQLColumns & "[Duration],"
                    SQLValues = SQLValues & "" & info.Duration & ","
                    SQLColumns = SQLColumns & "[PrivateListing],"
                    SQLValues = SQLValues & "" & info.PrivateListing & ","
                    SQLColumns = SQLColumns & "[ListingTime],"
                    SQLValues = SQLValues & "'" & info.StartTime & "',"
                    SQLColumns = SQLColumns & "[EndTime],"
                    SQLValues = SQLValues & "'" & info.EndTime & "',"
                    SQLColumns = SQLColumns & "[Quantity],"
                    SQLValues = SQLValues & "" & info.Quantity & ","
                    SQLColumns = SQLColumns & "[Title],"
                    SQLValues = SQLValues & "'" & removebadchars(info.Title) & "',"
                    SQLColumns = SQLColumns & "[SubTitle])"
                    SQLValues = SQLValues & "'" & removebadchars(info.Subtitle) & "')"
                    SQL = SQLColumns & SQLValues
                    cnn.Execute(SQL, RecordsAffected)
                End If
                Finally
                    RS.Close()
                End Try
            Else
                ' A blank entry only produces a message. The loop continues with the next
                ' transaction.
                MsgBox2.MsgBox3("Blank Entry", "Get Seller Transactions", MsgBox2.MsgType.ProgramError)
            End If

        Next
        ' This is reached only if no entry threw. GetSoldLastTime is the base from which
        ' GetSellerTransWriteDB computes its next window, so a failed write leaves the previous
        ' time in place and the next run covers the same span again.
        SetLastUpdate("GetSold")
        GetSoldLastTime = Now()
    End Sub
    ''' <summary>
    ''' Synchronous fetch for a caller-given window. FromDate and ToDate are passed on unchanged,
    ''' with no UTC conversion, unlike the background method. On success it writes the transactions
    ''' with WriteToDB and returns the array, including its empty trailing slot. On failure it shows
    ''' "Error GST" and returns the array as it stands, with the message in slot 0 and nothing
    ''' written.
    ''' </summary>
    Function GetSellerTransactions(ByVal FromDate As Date, ByVal ToDate As Date) As SellerTransactionType()
        ' The array starts with one slot so the Catch can set ErrorMessage in slot 0 even when the
        ' call fails before the ReDim.
        Dim SellerTrans(0) As SellerTransactionType

        Try
            Dim callxml As New GetSellerTransactionsCall(Me.Context)

            'Set Detail Level
            callxml.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)

            'Make the Ebay Api call
            Dim SellerTransCollection As TransactionTypeCollection = callxml.GetSellerTransactions(FromDate, ToDate)
            ' Creates Count+1 slots. WriteToDB skips the last, unfilled one.
            ReDim SellerTrans(SellerTransCollection.Count)

            Dim i As Integer = 0
            ' Each field is copied only when its Specified flag is True or its reference is not
            ' Nothing. Absent values keep the structure defaults: Nothing, 0, False, the first
            ' enum member, or the minimum Date.
            For Each Trans As TransactionType In SellerTransCollection
                SellerTrans(i).ItemID = Trans.Item.ItemID
                If Trans.CreatedDateSpecified Then
                    SellerTrans(i).CreatedDate = Trans.CreatedDate
                End If
                SellerTrans(i).TransactionID = Trans.TransactionID
                ' The amount's numeric Value goes into a Single, and its currencyID enum is stored
                ' in an Integer field.
                SellerTrans(i).TransactionPrice = Trans.TransactionPrice.Value
                SellerTrans(i).TransactionCurrency = Trans.TransactionPrice.currencyID
                SellerTrans(i).AmountPaid = Trans.AmountPaid.Value
                SellerTrans(i).QuantityPurchased = Trans.QuantityPurchased
                SellerTrans(i).UserDetails.UserID = Trans.Buyer.UserID
                SellerTrans(i).UserDetails.eMail = Trans.Buyer.Email
                SellerTrans(i).PaidTimeSpecified = Trans.PaidTimeSpecified
                'Shipping Address
                If Trans.Buyer.BuyerInfo.ShippingAddress.AddressOwnerSpecified Then
                    SellerTrans(i).UserDetails.AddressOwner = Trans.Buyer.BuyerInfo.ShippingAddress.AddressOwner
                End If
                If Trans.Buyer.BuyerInfo.ShippingAddress.AddressRecordTypeSpecified Then
                    SellerTrans(i).UserDetails.AddressRecordType = Trans.Buyer.BuyerInfo.ShippingAddress.AddressRecordType
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.CityName Is Nothing Then
                    SellerTrans(i).UserDetails.CityName = Trans.Buyer.BuyerInfo.ShippingAddress.CityName
                End If
                If Trans.Buyer.BuyerInfo.ShippingAddress.CountrySpecified Then
                    SellerTrans(i).UserDetails.Country = Trans.Buyer.BuyerInfo.ShippingAddress.Country.ToString
                End If
                SellerTrans(i).UserDetails.CountryName = Trans.Buyer.BuyerInfo.ShippingAddress.CountryName
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.CountryName Is Nothing Then
                    SellerTrans(i).UserDetails.CountryName = Trans.Buyer.BuyerInfo.ShippingAddress.CountryName
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.Name Is Nothing Then
                    SellerTrans(i).UserDetails.Name = Trans.Buyer.BuyerInfo.ShippingAddress.Name
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.Phone Is Nothing Then
                    SellerTrans(i).UserDetails.Phone = Trans.Buyer.BuyerInfo.ShippingAddress.Phone
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.PostalCode Is Nothing Then
                    SellerTrans(i).UserDetails.PostalCode = Trans.Buyer.BuyerInfo.ShippingAddress.PostalCode
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.StateOrProvince Is Nothing Then
                    SellerTrans(i).UserDetails.StateOrProvince = Trans.Buyer.BuyerInfo.ShippingAddress.StateOrProvince
                End If
                If Trans.Buyer.SiteSpecified Then
                    SellerTrans(i).UserDetails.Site = Trans.Buyer.Site
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.Street Is Nothing Then
                    SellerTrans(i).UserDetails.Street = Trans.Buyer.BuyerInfo.ShippingAddress.Street
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.Street1 Is Nothing Then
                    SellerTrans(i).UserDetails.Street1 = Trans.Buyer.BuyerInfo.ShippingAddress.Street1
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.Street2 Is Nothing Then
                    SellerTrans(i).UserDetails.Street2 = Trans.Buyer.BuyerInfo.ShippingAddress.Street2
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.Street Is Nothing Then
                    SellerTrans(i).UserDetails.UserID = Trans.Buyer.UserID
                End If
                If Trans.Buyer.VATStatusSpecified Then
                    SellerTrans(i).UserDetails.VATStatus = Trans.Buyer.VATStatus
                End If

                'Buyer UserStanding
                If Trans.Buyer.FeedbackRatingStarSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.FeebackRatingStar = Trans.Buyer.FeedbackRatingStar
                End If
                If Trans.Buyer.FeedbackScoreSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.FeedbackScore = Trans.Buyer.FeedbackScore
                End If
                If Trans.Buyer.eBayGoodStandingSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.GoodStanding = Trans.Buyer.eBayGoodStanding
                End If
                If Trans.Buyer.IDVerifiedSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.IDVerified = Trans.Buyer.IDVerified
                End If
                If Trans.Buyer.NewUserSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.NewUser = Trans.Buyer.NewUser
                End If
                If Trans.Buyer.FeedbackPrivateSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.PrivateFeedback = Trans.Buyer.FeedbackPrivate
                End If
                If Trans.Buyer.RegistrationDateSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.RegistrationDate = Trans.Buyer.RegistrationDate
                End If
                If Trans.Buyer.StatusSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.Status = Trans.Buyer.Status
                End If
                If Trans.Buyer.UniqueNegativeFeedbackCountSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.UniqueNegativeFeedbackCount = Trans.Buyer.UniqueNegativeFeedbackCount
                End If
                If Trans.Buyer.UniquePositiveFeedbackCountSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.UniquePositiveFeedbackCount = Trans.Buyer.UniquePositiveFeedbackCount
                End If
                If Trans.Buyer.UserIDChangedSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.UserIDChanged = Trans.Buyer.UserIDChanged
                End If
                If Trans.Buyer.UserIDLastChangedSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.UserIDLastChanged = Trans.Buyer.UserIDLastChanged
                End If

                'ShippingServiceSelected
                If Not Trans.ShippingServiceSelected Is Nothing Then
                    SellerTrans(i).ShippingInfo.ShippingService = Trans.ShippingServiceSelected.ShippingService
                    If Not Trans.ShippingServiceSelected.ShippingInsuranceCost Is Nothing Then
                        SellerTrans(i).ShippingInfo.ShippingInsuranceCost = Trans.ShippingServiceSelected.ShippingInsuranceCost.Value
                    End If
                End If
                'Status
                If Trans.Status.BuyerSelectedShippingSpecified Then
                    SellerTrans(i).PaymentStatus.BuyerSelectedShipping = Trans.Status.BuyerSelectedShipping
                End If
                If Trans.Status.CheckoutStatusSpecified Then
                    SellerTrans(i).PaymentStatus.CheckOutStatus = Trans.Status.CheckoutStatus
                End If
                If Trans.Status.CompleteStatusSpecified Then
                    SellerTrans(i).PaymentStatus.CompleteStatus = Trans.Status.CompleteStatus
                End If
                If Trans.Status.eBayPaymentStatusSpecified Then
                    SellerTrans(i).PaymentStatus.eBayPaymentStatus = Trans.Status.eBayPaymentStatus
                End If
                If Trans.Status.LastTimeModifiedSpecified Then
                    SellerTrans(i).PaymentStatus.LastTimeModified = Trans.Status.LastTimeModified
                End If
                If Trans.Status.PaymentMethodUsedSpecified Then
                    SellerTrans(i).PaymentStatus.PaymentMethodUsed = Trans.Status.PaymentMethodUsed
                End If

                ' Shipped is inferred from the presence of a shipped time, not read from a
                ' separate flag.
                If Trans.ShippedTimeSpecified Then
                    SellerTrans(i).ShippingInfo.Shipped = True
                    SellerTrans(i).ShippingInfo.ShippedTime = Trans.ShippedTime
                End If
                ' The feedback flags only record whether the API's feedback object is present. Its
                ' contents are not read.
                If Not Trans.FeedbackLeft Is Nothing Then
                    SellerTrans(i).Feedback.FeedbackLeft = True
                End If
                If Not Trans.FeedbackReceived Is Nothing Then
                    SellerTrans(i).Feedback.FeedbackReceived = True
                End If


                If Not Trans.Item.Title Is Nothing Then
                    SellerTrans(i).Item.Title = Trans.Item.Title
                End If

                ' PaidTime is copied in both branches, so only PaidTimeSpecified tells a real paid
                ' time apart. WriteToDB relies on that flag to decide whether to write PaidTime.
                If Trans.PaidTimeSpecified Then
                    SellerTrans(i).PaymentStatus.PaidTimeSpecified = True
                    SellerTrans(i).PaymentStatus.PaidTime = Trans.PaidTime
                Else
                    SellerTrans(i).PaymentStatus.PaidTimeSpecified = False
                    SellerTrans(i).PaymentStatus.PaidTime = Trans.PaidTime
                End If

                i = i + 1
            Next
        Catch ex As Exception
            MsgBox2.MsgBox3("Error GST", "Get Seller Transactions", MsgBox2.MsgType.ProgramError)
            SellerTrans(0).ErrorMessage = ex.Message
            Return SellerTrans
        End Try

        ' Runs only after a successful mapping. Exceptions thrown by WriteToDB are not caught here
        ' and reach the caller.
        WriteToDB(SellerTrans)
        Return SellerTrans
    End Function

    ''' <summary>
    ''' Background worker queued by StartGetSellerTransThread. It sets GetSoldRunning, picks a
    ''' window from GetSoldLastTime, converts it to UTC, and fetches and maps the transactions. It
    ''' then runs an alert check for each one and writes them all with WriteToDB. GetSoldRunning is
    ''' set back to False on the no-transactions exit, the fetch-failure path, and both outcomes of
    ''' the write.
    ''' </summary>
    Sub GetSellerTransWriteDB(ByVal state As Object)

        GetSoldRunning = True

        'Determine time of last automatic call to GetSellerTransactions
        Dim SellerTrans() As SellerTransactionType
        Dim FromDateLocal As Date

        'Go back one hour from the last time.
        If DateDiff(DateInterval.Day, GetSoldLastTime, Now()) > 20 Then
            FromDateLocal = DateAdd(DateInterval.Day, -29, Now())
        Else
            FromDateLocal = DateAdd(DateInterval.Hour, -1, GetSoldLastTime)
        End If

        Dim ToDateLocal As Date = Now()

        'Convert to UTC
        FromDateLocal = FromDateLocal.ToUniversalTime
        ToDateLocal = ToDateLocal.ToUniversalTime

        Try
            Dim callxml As New GetSellerTransactionsCall(Me.Context)

            'Set Detail Level
            callxml.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)

            'Make the Ebay Api call
            Dim SellerTransCollection As TransactionTypeCollection = callxml.GetSellerTransactions(FromDateLocal, ToDateLocal)
            ' With no transactions, nothing is written. The update time is still recorded, so the
            ' next window starts from now, and TimerSold is set to TimerNoSold; otherwise it
            ' becomes TimerIsSold.
            If SellerTransCollection.Count = 0 Then
                GetSoldRunning = False
                SetLastUpdate("GetSold")
                GetSoldLastTime = Now()
                TimerSold = TimerNoSold
                Exit Sub
            End If
            TimerSold = TimerIsSold

            ' Creates Count+1 slots, matching the loop bound in WriteToDB.
            ReDim SellerTrans(SellerTransCollection.Count)
            ' The check after the Try reads slot 0's ErrorMessage. It is set to "" here for the
            ' success path, while the Catch puts the exception message there instead.
            SellerTrans(0).ErrorMessage = ""

            Dim i As Integer = 0
            For Each Trans As TransactionType In SellerTransCollection
                SellerTrans(i).ItemID = Trans.Item.ItemID
                If Trans.CreatedDateSpecified Then
                    SellerTrans(i).CreatedDate = Trans.CreatedDate
                End If
                SellerTrans(i).TransactionID = Trans.TransactionID
                SellerTrans(i).TransactionPrice = Trans.TransactionPrice.Value
                SellerTrans(i).TransactionCurrency = Trans.TransactionPrice.currencyID
                SellerTrans(i).AmountPaid = Trans.AmountPaid.Value
                SellerTrans(i).QuantityPurchased = Trans.QuantityPurchased
                SellerTrans(i).UserDetails.UserID = Trans.Buyer.UserID
                SellerTrans(i).UserDetails.eMail = Trans.Buyer.Email
                SellerTrans(i).PaidTimeSpecified = Trans.PaidTimeSpecified

                'Shipping Address
                If Trans.Buyer.BuyerInfo.ShippingAddress.AddressOwnerSpecified Then
                    SellerTrans(i).UserDetails.AddressOwner = Trans.Buyer.BuyerInfo.ShippingAddress.AddressOwner
                End If
                If Trans.Buyer.BuyerInfo.ShippingAddress.AddressRecordTypeSpecified Then
                    SellerTrans(i).UserDetails.AddressRecordType = Trans.Buyer.BuyerInfo.ShippingAddress.AddressRecordType
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.CityName Is Nothing Then
                    SellerTrans(i).UserDetails.CityName = Trans.Buyer.BuyerInfo.ShippingAddress.CityName
                End If
                If Trans.Buyer.BuyerInfo.ShippingAddress.CountrySpecified Then
                    SellerTrans(i).UserDetails.Country = Trans.Buyer.BuyerInfo.ShippingAddress.Country.ToString
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.CountryName Is Nothing Then
                    SellerTrans(i).UserDetails.CountryName = Trans.Buyer.BuyerInfo.ShippingAddress.CountryName
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.Name Is Nothing Then
                    SellerTrans(i).UserDetails.Name = Trans.Buyer.BuyerInfo.ShippingAddress.Name
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.Phone Is Nothing Then
                    SellerTrans(i).UserDetails.Phone = Trans.Buyer.BuyerInfo.ShippingAddress.Phone
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.PostalCode Is Nothing Then
                    SellerTrans(i).UserDetails.PostalCode = Trans.Buyer.BuyerInfo.ShippingAddress.PostalCode
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.StateOrProvince Is Nothing Then
                    SellerTrans(i).UserDetails.StateOrProvince = Trans.Buyer.BuyerInfo.ShippingAddress.StateOrProvince
                End If
                If Trans.Buyer.SiteSpecified Then
                    SellerTrans(i).UserDetails.Site = Trans.Buyer.Site
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.Street Is Nothing Then
                    SellerTrans(i).UserDetails.Street = Trans.Buyer.BuyerInfo.ShippingAddress.Street
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.Street1 Is Nothing Then
                    SellerTrans(i).UserDetails.Street1 = Trans.Buyer.BuyerInfo.ShippingAddress.Street1
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.Street2 Is Nothing Then
                    SellerTrans(i).UserDetails.Street2 = Trans.Buyer.BuyerInfo.ShippingAddress.Street2
                End If
                If Not Trans.Buyer.BuyerInfo.ShippingAddress.Street Is Nothing Then
                    SellerTrans(i).UserDetails.UserID = Trans.Buyer.UserID
                End If
                If Trans.Buyer.VATStatusSpecified Then
                    SellerTrans(i).UserDetails.VATStatus = Trans.Buyer.VATStatus
                End If

                'Buyer UserStanding
                If Trans.Buyer.FeedbackRatingStarSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.FeebackRatingStar = Trans.Buyer.FeedbackRatingStar
                End If
                If Trans.Buyer.FeedbackScoreSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.FeedbackScore = Trans.Buyer.FeedbackScore
                End If
                If Trans.Buyer.eBayGoodStandingSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.GoodStanding = Trans.Buyer.eBayGoodStanding
                End If
                If Trans.Buyer.IDVerifiedSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.IDVerified = Trans.Buyer.IDVerified
                End If
                If Trans.Buyer.NewUserSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.NewUser = Trans.Buyer.NewUser
                End If
                If Trans.Buyer.FeedbackPrivateSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.PrivateFeedback = Trans.Buyer.FeedbackPrivate
                End If
                If Trans.Buyer.RegistrationDateSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.RegistrationDate = Trans.Buyer.RegistrationDate
                End If
                If Trans.Buyer.StatusSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.Status = Trans.Buyer.Status
                End If
                If Trans.Buyer.UniqueNegativeFeedbackCountSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.UniqueNegativeFeedbackCount = Trans.Buyer.UniqueNegativeFeedbackCount
                End If
                If Trans.Buyer.UniquePositiveFeedbackCountSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.UniquePositiveFeedbackCount = Trans.Buyer.UniquePositiveFeedbackCount
                End If
                If Trans.Buyer.UserIDChangedSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.UserIDChanged = Trans.Buyer.UserIDChanged
                End If
                If Trans.Buyer.UserIDLastChangedSpecified Then
                    SellerTrans(i).UserDetails.UserStanding.UserIDLastChanged = Trans.Buyer.UserIDLastChanged
                End If

                'ShippingServiceSelected
                If Not Trans.ShippingServiceSelected Is Nothing Then
                    SellerTrans(i).ShippingInfo.ShippingService = Trans.ShippingServiceSelected.ShippingService
                    If Not Trans.ShippingServiceSelected.ShippingInsuranceCost Is Nothing Then
                        SellerTrans(i).ShippingInfo.ShippingInsuranceCost = Trans.ShippingServiceSelected.ShippingInsuranceCost.Value
                    End If
                End If
                'Status
                If Trans.Status.BuyerSelectedShippingSpecified Then
                    SellerTrans(i).PaymentStatus.BuyerSelectedShipping = Trans.Status.BuyerSelectedShipping
                End If
                If Trans.Status.CheckoutStatusSpecified Then
                    SellerTrans(i).PaymentStatus.CheckOutStatus = Trans.Status.CheckoutStatus
                End If
                If Trans.Status.CompleteStatusSpecified Then
                    SellerTrans(i).PaymentStatus.CompleteStatus = Trans.Status.CompleteStatus
                End If
                If Trans.Status.eBayPaymentStatusSpecified Then
                    SellerTrans(i).PaymentStatus.eBayPaymentStatus = Trans.Status.eBayPaymentStatus
                End If
                If Trans.Status.LastTimeModifiedSpecified Then
                    SellerTrans(i).PaymentStatus.LastTimeModified = Trans.Status.LastTimeModified
                End If
                If Trans.Status.PaymentMethodUsedSpecified Then
                    SellerTrans(i).PaymentStatus.PaymentMethodUsed = Trans.Status.PaymentMethodUsed
                End If

                If Trans.ShippedTimeSpecified Then
                    SellerTrans(i).ShippingInfo.Shipped = True
                    SellerTrans(i).ShippingInfo.ShippedTime = Trans.ShippedTime
                End If
                If Not Trans.FeedbackLeft Is Nothing Then
                    SellerTrans(i).Feedback.FeedbackLeft = True
                End If
                If Not Trans.FeedbackReceived Is Nothing Then
                    SellerTrans(i).Feedback.FeedbackReceived = True
                End If


                If Not Trans.Item.Title Is Nothing Then
                    SellerTrans(i).Item.Title = Trans.Item.Title
                End If

                If Trans.PaidTimeSpecified Then
                    SellerTrans(i).PaymentStatus.PaidTimeSpecified = True
                    SellerTrans(i).PaymentStatus.PaidTime = Trans.PaidTime
                Else
                    SellerTrans(i).PaymentStatus.PaidTimeSpecified = False
                    SellerTrans(i).PaymentStatus.PaidTime = Trans.PaidTime
                End If

                ' Runs the alert check for each transaction during mapping, before anything is
                ' written. Alerts therefore still happen when WriteToDB later fails. The paid flag
                ' passed is the top-level PaidTimeSpecified, and both statuses are passed as enum
                ' names.
                Alert.CheckLogSoldAlert(SellerTrans(i).ItemID, SellerTrans(i).TransactionID, SellerTrans(i).QuantityPurchased, SellerTrans(i).PaidTimeSpecified, SellerTrans(i).PaymentStatus.eBayPaymentStatus.ToString, SellerTrans(i).PaymentStatus.CheckOutStatus.ToString)

                i = i + 1
            Next

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "Get Seller Transactions", MsgBox2.MsgType.ProgramError)
            ' ReDim without Preserve discards every mapped entry and leaves a two-slot array. The
            ' message in slot 0 makes the check below skip the database write.
            ReDim SellerTrans(1)
            SellerTrans(0).ErrorMessage = ex.Message
            GetSoldRunning = False
        End Try

        ' The database is written only when mapping succeeded. A failure inside WriteToDB is
        ' reported with a fixed message, and GetSoldRunning is cleared in both branches.
        If SellerTrans(0).ErrorMessage = "" Then
            Try
                WriteToDB(SellerTrans)
                GetSoldRunning = False
            Catch ex As Exception
                MsgBox2.MsgBox3("Error Get Sold WriteDB", "Get Seller Transactions", MsgBox2.MsgType.ProgramError)
                GetSoldRunning = False
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Buyer record copied from the transaction's Buyer and its shipping address. Each field
    ''' becomes one eBayUsers column in WriteToDB's INSERT. Country holds the country enum's name as
    ''' text.
    ''' </summary>
    Structure eBayUserType
        Public UserID As String
        Public eMail As String
        Public AddressOwner As AddressOwnerCodeType
        Public AddressRecordType As AddressRecordTypeCodeType
        Public Name As String
        Public Phone As String
        Public Street As String
        Public Street1 As String
        Public Street2 As String
        Public CityName As String
        Public StateOrProvince As String
        Public PostalCode As String
        Public Country As String
        Public CountryName As String
        Public VATStatus As String
        Public Site As String

        ''' <summary>
        ''' Structures nested inside an array element are assigned in place through
        ''' SellerTrans(i).UserDetails.UserStanding chains. Copying an element to a local variable
        ''' first would change only the copy.
        ''' </summary>
        Public UserStanding As UserStandingType
    End Structure
    ''' <summary>
    ''' Buyer standing values copied when the API marks them specified. Neither fetch method sets
    ''' AnalysisScore, so rows they insert get the Integer default 0.
    ''' </summary>
    Structure UserStandingType
        Public FeedbackScore As Integer
        Public GoodStanding As Boolean
        Public PrivateFeedback As Boolean
        ''' <summary>
        ''' Filled from the API's FeedbackRatingStar enum and inserted as a quoted string.
        ''' </summary>
        Public FeebackRatingStar As String
        Public IDVerified As Boolean
        Public NewUser As Boolean
        Public RegistrationDate As Date
        Public Status As String
        Public UserIDChanged As Boolean
        Public UserIDLastChanged As Date
        Public UniqueNegativeFeedbackCount As Integer
        Public UniquePositiveFeedbackCount As Integer

        Public AnalysisScore As Integer
    End Structure
    ''' <summary>
    ''' Shipping details for one transaction. Shipped is True only when the API gave a shipped time.
    ''' Otherwise ShippedTime keeps the Date default, and that default is still written to Winners.
    ''' </summary>
    Structure ShippingInfoType
        Public ShippingService As String
        Public ShippingCurrency As Integer
        Public ShippingServiceAdditionalCost As Single
        Public ShippingInsuranceCost As Single
        Public Shipped As Boolean
        Public ShippedTime As Date
    End Structure
    ''' <summary>
    ''' Status fields stay at their enum or Date defaults when the API's matching Specified flag is
    ''' False. CheckOutStatus and eBayPaymentStatus are stored by name and drive the counting
    ''' queries.
    ''' </summary>
    Structure PaymentStatusType
        Public BuyerSelectedShipping As Boolean
        Public CheckOutStatus As CheckoutStatusCodeType
        Public CheckoutDate As Date
        Public CompleteStatus As CompleteStatusCodeType
        Public eBayPaymentStatus As PaymentStatusCodeType
        Public LastTimeModified As Date
        Public PaymentMethodUsed As BuyerPaymentMethodCodeType

        ''' <summary>
        ''' Decides whether WriteToDB writes PaidTime. PaidTime itself is copied even when this is
        ''' False, so it is meaningful only when the flag is True.
        ''' </summary>
        Public PaidTimeSpecified As Boolean
        Public PaidTime As Date
    End Structure
    ''' <summary>
    ''' Each flag is True when the API returned the corresponding feedback object.
    ''' </summary>
    Structure FeedbackType
        Public FeedbackLeft As Boolean
        Public FeedbackReceived As Boolean
    End Structure
    ''' <summary>
    ''' Holds the title from the transaction's item. WriteToDB does not use it and takes the title
    ''' from GetItemInfo when it inserts a listing.
    ''' </summary>
    Structure ItemShortType
        Public Title As String
    End Structure

    ''' <summary>
    ''' One element per API transaction. ErrorMessage is only meaningful in slot 0, where the fetch
    ''' methods use it to signal that mapping failed.
    ''' </summary>
    Structure SellerTransactionType
        Public ItemID As String
        Public TransactionID As String
        Public TransactionPrice As Single
        Public TransactionCurrency As Integer 'AmountType.currencyID
        Public AmountPaid As Single
        Public QuantityPurchased As Integer
        Public UserDetails As eBayUserType
        Public ShippingInfo As ShippingInfoType
        Public PaymentStatus As PaymentStatusType
        Public ErrorMessage As String
        Public Feedback As FeedbackType
        Public Item As ItemShortType
        ''' <summary>
        ''' Set from the same source as PaymentStatus.PaidTimeSpecified. This top-level copy feeds
        ''' the alert check, while the nested one feeds WriteToDB.
        ''' </summary>
        Public PaidTimeSpecified As Boolean
        ''' <summary>
        ''' Keeps the Date default when the API did not mark CreatedDate as specified. It is written
        ''' to Winners as it is.
        ''' </summary>
        Public CreatedDate As Date
    End Structure

End Class
