' Pulls every bid on an item through the eBay SDK's GetAllBidders call and flattens each offer
' into a GetAllBiddersType record. GetBidders then stores in the Bids table those records not
' already there for CurrentUserID. Context must be assigned before either method runs, because
' each API call is built from it.
Imports eBay.Service.Call
Imports eBay.Service.Core.Soap
Public Class cGetAllBidders
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Structure GetAllBiddersType
        Dim ErrorStr As String
        Dim itemid As String
        Dim Action As String
        Dim OfferUserID As String
        Dim Offer As Single
        Dim Currency As CurrencyCodeType
        Dim MaxBid As Single
        Dim Quantity As Integer
        Dim TimeBid As Date
        Dim UserEmail As String
        Dim UserFeedback As Integer
        Dim TransactionID As String
    End Structure

    Dim GABResults() As GetAllBiddersType

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a SQL string literal: "it's" becomes
    ''' "it''s".
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Public Sub GetBidders(ByVal itemid As String)
        Dim GABResults() As GetAllBiddersType = GetAllBidders(itemid, GetAllBiddersModeCodeType.ViewAll)
        ' Nothing means the API call failed, so nothing is written.
        If GABResults Is Nothing Then
            Exit Sub
        End If
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Dim i As Integer
        Dim ret As Object
        ' GetAllBidders sizes its array to Count+1, which leaves the last slot empty. For 3 offers
        ' the upper bound is 3, and this loop visits 0 to 2, exactly the filled records.
        For i = 0 To UBound(GABResults) - 1
            ' A row already matching this user, bidder, max bid, offer and item counts as stored,
            ' so running again does not duplicate bids.
            rs.Open("Select * from Bids where UserID=" & CurrentUserID.ToString & " AND OfferUserID='" & SqlText(GABResults(i).OfferUserID) & "' and MaxBid=" & GABResults(i).MaxBid & " and offer=" & GABResults(i).Offer & " and ItemId='" & SqlText(itemid) & "'")
            If rs.EOF = True Then
                Dim sql As String
                Dim sql2 As String
                sql = "INSERT INTO Bids ("
                sql2 = ") VALUES ("
                ' A string field that is Nothing leaves out both its column and its value.
                ' TransactionID is the exception and is written as '0' instead.
                If Not GABResults(i).Action Is Nothing Then sql = sql & "[Action]," : sql2 = sql2 & "'" & SqlText(GABResults(i).Action.ToString) & "',"
                If Not GABResults(i).itemid Is Nothing Then sql = sql & "[ItemID]," : sql2 = sql2 & "'" & SqlText(GABResults(i).itemid.ToString) & "',"
                sql = sql & "[MaxBid]," : sql2 = sql2 & "" & GABResults(i).MaxBid.ToString & ","
                sql = sql & "[offer]," : sql2 = sql2 & "" & GABResults(i).Offer.ToString & ","
                sql = sql & "[Quantity]," : sql2 = sql2 & "" & GABResults(i).Quantity.ToString & ","
                sql = sql & "[TimeBid]," : sql2 = sql2 & "'" & GABResults(i).TimeBid.ToString & "',"
                If Not GABResults(i).TransactionID Is Nothing Then
                    sql = sql & "[TransactionID]," : sql2 = sql2 & "'" & SqlText(GABResults(i).TransactionID.ToString) & "',"
                Else
                    sql = sql & "[TransactionID]," : sql2 = sql2 & "'0',"
                End If
                If Not GABResults(i).UserEmail Is Nothing Then sql = sql & "[useremail]," : sql2 = sql2 & "'" & SqlText(GABResults(i).UserEmail.ToString) & "',"
                sql = sql & "[UserFeedback]," : sql2 = sql2 & "" & GABResults(i).UserFeedback.ToString & ","
                If Not GABResults(i).OfferUserID Is Nothing Then sql = sql & "[OfferUserID]," : sql2 = sql2 & "'" & SqlText(GABResults(i).OfferUserID.ToString) & "',"
                ' UserID comes last with no comma, which closes the lists that every earlier
                ' column left ending in a comma.
                sql = sql & "[UserID]" : sql2 = sql2 & "" & CurrentUserID & ""
                sql2 = sql2 & ")"
                sql = sql & sql2
                cnn.Execute(sql, ret)
            End If
            ' One recordset is reused across iterations, so it must be closed before the next
            ' Open.
            rs.Close()
        Next
    End Sub
    Public Function GetAllBidders(ByVal ItemID As String, ByVal mode As GetAllBiddersModeCodeType) As GetAllBiddersType()
        Dim RetArray(0) As GetAllBiddersType
        Try
            Dim api As New GetAllBiddersCall(Context)
            ' ReturnAll asks the API for full detail, including the bidder's User fields read
            ' below.
            api.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)
            Dim returned As OfferTypeCollection = api.GetAllBidders(ItemID, mode)
            Dim i As Integer
            ' ReDim sets the upper bound, giving Count+1 elements; i starts at 0 and fills them in
            ' order.
            ReDim RetArray(returned.Count)
            For Each itm As OfferType In returned
                With RetArray(i)
                    .Action = itm.Action
                    .OfferUserID = itm.User.UserID
                    .Currency = itm.Currency
                    ' The amount's Value is narrowed to Single here.
                    .MaxBid = itm.MaxBid.Value
                    .Quantity = itm.Quantity
                    .TimeBid = itm.TimeBid
                    .UserEmail = itm.User.Email
                    .UserFeedback = itm.User.FeedbackScore
                    .TransactionID = itm.TransactionID
                    .itemid = ItemID
                End With
                i = i + 1

            Next

            Return RetArray
        Catch ex As Exception
            ' Any failure, from the API or from reading an offer's fields, gives Nothing.
            ' GetBidders treats that as no bids.
            Return Nothing
        End Try
    End Function
End Class
