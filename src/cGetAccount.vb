' Wraps two eBay SDK calls that share an ApiContext, which the caller must assign to the public
' Context field first. GetAccount returns the account entries for the last invoice, or Nothing if
' the call throws. GetAllBidders fetches every offer on an item into an array of flat records.
' GetBidders then writes each offer to the local Bids table unless a matching row already exists.
' Database access goes through the shared connection and the current user id held in Global.
Imports eBay.Service.Call
Public Class cGetAccount
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Public Function GetAccount(ByVal UserId As String) As eBay.Service.Core.Soap.AccountEntryTypeCollection
        Dim AE As eBay.Service.Core.Soap.AccountEntryTypeCollection = Nothing
        Try
            Dim apicall As New GetAccountCall(Context)
            ' Any exception is swallowed, so callers must treat a Nothing result as failure.
            AE = apicall.GetAccount(eBay.Service.Core.Soap.AccountHistorySelectionCodeType.LastInvoice)
        Catch ex As Exception

        End Try
        Return AE
    End Function
End Class
Public Class GetAllBidders

    ''' <summary>
    ''' One offer flattened from the SDK's OfferType. ErrorStr is filled only on the error entry
    ''' written by the Catch block.
    ''' </summary>
    Public Structure GetAllBiddersType
        Public ErrorStr As String
        Public itemid As String
        Public Action As String
        Public OfferUserID As String
        Public Offer As Single
        Public Currency As eBay.Service.Core.Soap.CurrencyCodeType
        Public MaxBid As Single
        Public Quantity As Integer
        Public TimeBid As Date
        Public UserEmail As String
        Public UserFeedback As Integer
        Public TransactionID As String
    End Structure
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Private GABResults() As GetAllBiddersType


    Sub GetBidders(ByVal itemid As String)

        ' On failure the fetch returns Nothing and this method exits without touching the
        ' database.
        Dim bidders() As GetAllBiddersType = v1_2_GetAllBidders(itemid, eBay.Service.Core.Soap.GetAllBiddersModeCodeType.ViewAll)
        If bidders Is Nothing Then Exit Sub
        Dim i As Integer
        Dim RSSearch As New ADODB.Recordset
        Dim msg As Object
        RSSearch.ActiveConnection = [Global].cnn
        ' Open later passes -1 for cursor and lock type, which ADO treats as unspecified, so this
        ' static cursor setting stays in force.
        RSSearch.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        ' The results array has one more slot than there are offers, so stopping at UBound - 1
        ' visits exactly the filled entries.
        For i = 0 To UBound(bidders) - 1
            Dim strsql As String, sqlinsert As String, sqlvalues As String
            ' A duplicate check on user, bidder, max bid, offer and item. Amounts are formatted
            ' with the invariant culture so the decimal separator is always "." whatever the
            ' locale, and single quotes are doubled so names containing them stay valid SQL
            ' literals.
            strsql = "Select * from Bids where UserID=" & [Global].CurrentUserID.ToString & " AND OfferUserID='" & Replace(bidders(i).OfferUserID, "'", "''") & "' and MaxBid=" & bidders(i).MaxBid.ToString(System.Globalization.CultureInfo.InvariantCulture) & " and offer=" & bidders(i).Offer.ToString(System.Globalization.CultureInfo.InvariantCulture) & " and ItemId='" & Replace(itemid, "'", "''") & "'"
            RSSearch.Open(strsql, , -1, -1)
            ' A row is inserted only when no matching row exists, so re-running the fetch for the
            ' same item adds only new offers.
            If RSSearch.EOF = True Then
                ' The column list and the value list are built in parallel. Optional string
                ' columns are added only when the value is not Nothing, and each part ends with a
                ' comma until UserID closes both lists.
                sqlinsert = "INSERT INTO Bids ("
                sqlvalues = ") VALUES ("
                If bidders(i).Action IsNot Nothing Then
                    sqlinsert = sqlinsert & "[Action],"
                    sqlvalues = sqlvalues & "'" & Replace(bidders(i).Action.ToString, "'", "''") & "',"
                End If
                If bidders(i).itemid IsNot Nothing Then
                    sqlinsert = sqlinsert & "[ItemID],"
                    sqlvalues = sqlvalues & "'" & Replace(bidders(i).itemid.ToString, "'", "''") & "',"
                End If
                sqlinsert = sqlinsert & "[MaxBid],"
                sqlvalues = sqlvalues & "" & bidders(i).MaxBid.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                sqlinsert = sqlinsert & "[offer],"
                sqlvalues = sqlvalues & "" & bidders(i).Offer.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                sqlinsert = sqlinsert & "[Quantity],"
                sqlvalues = sqlvalues & "" & bidders(i).Quantity.ToString & ","
                sqlinsert = sqlinsert & "[TimeBid],"
                sqlvalues = sqlvalues & "'" & bidders(i).TimeBid.ToString & "',"
                If bidders(i).TransactionID IsNot Nothing Then
                    sqlinsert = sqlinsert & "[TransactionID],"
                    sqlvalues = sqlvalues & "'" & Replace(bidders(i).TransactionID.ToString, "'", "''") & "',"
                Else
                    sqlinsert = sqlinsert & "[TransactionID],"
                    sqlvalues = sqlvalues & "'0',"
                End If
                If bidders(i).UserEmail IsNot Nothing Then
                    sqlinsert = sqlinsert & "[useremail],"
                    sqlvalues = sqlvalues & "'" & Replace(bidders(i).UserEmail.ToString, "'", "''") & "',"
                End If
                sqlinsert = sqlinsert & "[UserFeedback],"
                sqlvalues = sqlvalues & "" & bidders(i).UserFeedback.ToString & ","
                If bidders(i).OfferUserID IsNot Nothing Then
                    sqlinsert = sqlinsert & "[OfferUserID],"
                    sqlvalues = sqlvalues & "'" & Replace(bidders(i).OfferUserID.ToString, "'", "''") & "',"
                End If

                sqlinsert = sqlinsert & "[UserID]"
                sqlvalues = sqlvalues & "" & [Global].CurrentUserID & ""
                sqlvalues = sqlvalues & ")"
                strsql = sqlinsert & sqlvalues
                [Global].cnn.Execute(strsql, msg, -1)
            End If
            ' The recordset is closed on every pass so it can be reopened with the next query.
            RSSearch.Close()
        Next
    End Sub
    Public Function v1_2_GetAllBidders(ByVal ItemID As String, ByVal mode As eBay.Service.Core.Soap.GetAllBiddersModeCodeType) As GetAllBiddersType()
        Try
            'Get the eBay Service API
            Dim apiCall As New eBay.Service.Call.GetAllBiddersCall(Context)

            ' ReturnAll asks the service for full offer detail, including the user's email and
            ' feedback score read below.
            apiCall.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnAll)

            'Make the call to eBay
            Dim offerCol As eBay.Service.Core.Soap.OfferTypeCollection = apiCall.GetAllBidders(ItemID, mode)
            ' ReDim takes an upper bound, so Count offers produce Count + 1 elements and the last
            ' one stays empty.
            ReDim GABResults(offerCol.Count)

            Dim i As Integer = 0
            Dim offer As eBay.Service.Core.Soap.OfferType

            For Each offer In offerCol

                With GABResults(i)
                    .Action = offer.Action
                    .OfferUserID = offer.User.UserID

                    .Currency = offer.Currency
                    .MaxBid = offer.MaxBid.Value
                    .Quantity = offer.Quantity
                    .TimeBid = offer.TimeBid
                    .UserEmail = offer.User.Email
                    .UserFeedback = offer.User.FeedbackScore
                    .TransactionID = offer.TransactionID
                    .itemid = ItemID
                End With
                i += 1
            Next offer
            v1_2_GetAllBidders = GABResults
        Catch ex As Exception
            ' Only the module-level array holds the error text; the function's own return value
            ' stays Nothing on this path.
            ReDim GABResults(0)
            GABResults(0).ErrorStr = ex.Message
        End Try
    End Function
End Class
