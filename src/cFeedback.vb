''' <summary>
''' Wraps eBay Trading SDK calls for reading feedback, leaving feedback and listing transactions
''' that await feedback, all built on the public context field. GetFeedback hands off to
''' GetFeedbackInt, which fetches a page of up to 100 entries and copies each into a
''' FeedbackCommentsType. When asked, it then passes the page to WriteToDatabase, which uses the
''' ADODB connection cnn and CurrentUserID. WriteToDatabase inserts entries until it meets a
''' feedback ID already stored and raises NewFeedback for each new one. If a whole page was new, the
''' next page is fetched, so syncing stops at the first known entry or at an empty page. The
''' awaiting-feedback functions page through transactions 200 at a time by default.
''' </summary>
Public Class cFeedback
    
    ''' <summary>
    ''' Raised for each feedback whose ID is not yet stored for the current user, just before its
    ''' insert runs, so a handler sees it even if that insert then throws.
    ''' </summary>
    Public Event NewFeedback(ByVal itemid As String, ByVal transactionid As String, ByVal targetuserid As String, ByVal CommentType As eBay.Service.Core.Soap.CommentTypeCodeType)

    ''' <summary>
    ''' Filled from the summary's unique positive and negative counts and the overall score, and
    ''' only when the call returned a summary.
    ''' </summary>
    Public Structure FeedBackScoreType
        Dim Positive As Integer
        Dim Negative As Integer
        Dim Score As Integer
    End Structure
    ''' <summary>
    ''' Fields are passed to LeaveFeedback in the order user, item, transaction, type, comments.
    ''' </summary>
    Public Structure LeaveFeedbackType
        Dim UserID As String
        Dim ItemID As String
        Dim TransactionID As String
        Dim Type As eBay.Service.Core.Soap.CommentTypeCodeType
        Dim Comments As String
    End Structure
    ''' <summary>
    ''' A flat copy of one feedback detail; value fields keep their defaults whenever the SDK marks
    ''' them as not specified.
    ''' </summary>
    Public Structure FeedbackCommentsType
        Dim CommentingUser As String
        Dim CommentingUserScore As Integer
        Dim ItemID As String
        Dim CommentType As eBay.Service.Core.Soap.CommentTypeCodeType
        Dim CommentText As String
        Dim CommentReplaced As Boolean
        Dim CommentTime As DateTime
        Dim FeedbackID As String
        Dim FeedbackResponse As String
        Dim Followup As String
        Dim FollowupReplaced As Boolean
        Dim ItemPrice As eBay.Service.Core.Soap.AmountType
        Dim ItemTitle As String
        Dim ResponseReplaced As Boolean
        Dim Role As eBay.Service.Core.Soap.TradingRoleCodeType
        Dim TransactionID As String


    End Structure
    ''' <summary>
    ''' ErrorMessage is "End" for an empty page or an exception message on failure. FeedbackComments
    ''' has one more slot than entries, and the last slot is left at its defaults.
    ''' </summary>
    Public Structure FeedbackType
        Dim FeedbackScore As FeedBackScoreType
        Dim FeedbackComments() As FeedbackCommentsType
        Dim ErrorMessage As String
    End Structure

    ''' <summary>
    ''' Looks only at the first page, so at most 200 transactions are counted, and only those with a
    ''' Buyer set; a failed call returns 0.
    ''' </summary>
    Public Function GetNumberItemsAwaitingFeedbackSelling() As Integer
        Dim itemcount As Integer = 0
        Dim tmpreply As New eBay.Service.Core.Soap.PaginatedTransactionArrayType
        Dim qsArray(8) As String
        tmpreply = GetItemsAwaitingFeedback(1)
        If tmpreply Is Nothing = False Then
            For i As Integer = 0 To tmpreply.TransactionArray.Count - 1
                With tmpreply.TransactionArray.Item(i)
                    If .Buyer Is Nothing = False Then
                        itemcount = itemcount + 1
                        If .FeedbackReceived Is Nothing = False Then
                           
                        End If
                    End If
                End With
            Next i
        End If

        Return itemcount
    End Function

    ''' <summary>
    ''' Mirrors the selling count on the same first page, but counts transactions whose Buyer is not
    ''' set.
    ''' </summary>
    Public Function GetNumberItemsAwaitingFeedbackBuying() As Integer
        Dim itemcount As Integer = 0
        Dim tmpreply As New eBay.Service.Core.Soap.PaginatedTransactionArrayType
        Dim qsArray(8) As String
        tmpreply = GetItemsAwaitingFeedback(1)
        If tmpreply Is Nothing = False Then
            For i As Integer = 0 To tmpreply.TransactionArray.Count - 1
                With tmpreply.TransactionArray.Item(i)
                    If .Buyer Is Nothing = True Then
                        itemcount = itemcount + 1
                        If .FeedbackReceived Is Nothing = False Then
                            
                        End If
                    End If
                End With
            Next i
        End If

        Return itemcount
    End Function

    ''' <summary>
    ''' Returns the response Ack as text on success, or the exception message, so callers must
    ''' compare the string to tell the two apart.
    ''' </summary>
    Public Function LeaveFeedback(ByVal InFeedback As LeaveFeedbackType) As String
        Try
            Dim leave As New eBay.Service.Call.LeaveFeedbackCall(context)
            leave.LeaveFeedback(InFeedback.UserID, InFeedback.ItemID, InFeedback.TransactionID, InFeedback.Type, InFeedback.Comments)
            Return leave.ApiResponse.Ack.ToString
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' PageNum is the first page fetched; with WriteToDB set, later pages may also be fetched.
    ''' </summary>
    Public Function GetFeedback(ByVal UserID As String, ByVal WriteToDB As Boolean, ByVal PageNum As Integer) As FeedbackType

        Return GetFeedbackInt(UserID, WriteToDB, PageNum)
    End Function

    ''' <summary>
    ''' Parameters are unnamed and bound to the ? placeholders by position, so the append order must
    ''' match the placeholder order.
    ''' </summary>
    Private Shared Sub AddTextParameter(ByVal cmd As ADODB.Command, ByVal value As String)
        If value Is Nothing Then value = ""
        ' Nothing is stored as an empty string, and the size is at least 1 so that an empty value
        ' still gets a positive length.
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, value.Length), value))
    End Sub

    Private Shared Sub AddParameter(ByVal cmd As ADODB.Command, ByVal type As ADODB.DataTypeEnum, ByVal value As Object)
        ' Size 0 is passed because the value types used here have fixed sizes.
        cmd.Parameters.Append(cmd.CreateParameter("", type, ADODB.ParameterDirectionEnum.adParamInput, 0, value))
    End Sub

    ''' <summary>
    ''' Inserts the page's entries in order until it meets an ID already stored for CurrentUserID.
    ''' It returns True once such an ID is found and False when every entry was new. An exception
    ''' is passed on to the caller.
    ''' </summary>
    Private Function WriteToDatabase(ByVal intfeedback As FeedbackType) As Boolean
        ' isNew becomes True when an already stored ID is met, and stays False when every entry
        ' was inserted.
        Dim isNew As Boolean
        Dim i As Integer
        Dim lastIndex As Integer
        Dim str As String
        Dim rs As New ADODB.Recordset
        Dim qstr As String
        Dim qstr2 As String
        Dim count As Object
        Dim selectCmd As ADODB.Command
        Dim insertCmd As ADODB.Command
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        isNew = False
        ' GetFeedbackInt sizes the array as entry count plus one, so for 100 entries UBound is 100
        ' and the loop runs 0 to 99, skipping the unused last slot.
        lastIndex = UBound(intfeedback.FeedbackComments) - 1

        Try

            For i = 0 To lastIndex
                'check if feedback has been added in db already
                qstr = "Select * from Feedback where UserID=" & CurrentUserID.ToString & " AND intFeedbackID=?"
                selectCmd = New ADODB.Command
                selectCmd.ActiveConnection = cnn
                selectCmd.CommandText = qstr
                AddTextParameter(selectCmd, intfeedback.FeedbackComments(i).FeedbackID)
                rs = selectCmd.Execute()
                If rs.EOF = True Then
                    RaiseEvent NewFeedback(intfeedback.FeedbackComments(i).ItemID, intfeedback.FeedbackComments(i).TransactionID, intfeedback.FeedbackComments(i).CommentingUser, intfeedback.FeedbackComments(i).CommentType)
                    insertCmd = New ADODB.Command
                    insertCmd.ActiveConnection = cnn
                    ' qstr2 collects the column list and str the matching placeholders. Each
                    ' column adds one "?," and appends its parameter in the same order.
                    qstr2 = "INSERT INTO feedback ("
                    str = ") VALUES ("
                    ' Text columns whose value is Nothing are left out of the insert entirely; the
                    ' others are always written.
                    If intfeedback.FeedbackComments(i).CommentingUser Is Nothing = False Then
                        qstr2 = qstr2 & "[CommentingUser],"
                        str = str & "?,"
                        AddTextParameter(insertCmd, intfeedback.FeedbackComments(i).CommentingUser.ToString)
                    End If
                    qstr2 = qstr2 & "[CommentingUserScore],"
                    str = str & "?,"
                    AddParameter(insertCmd, ADODB.DataTypeEnum.adInteger, intfeedback.FeedbackComments(i).CommentingUserScore)

                    qstr2 = qstr2 & "[CommentReplaced], "
                    str = str & "?,"
                    AddParameter(insertCmd, ADODB.DataTypeEnum.adBoolean, intfeedback.FeedbackComments(i).CommentReplaced)

                    If intfeedback.FeedbackComments(i).CommentText Is Nothing = False Then
                        qstr2 = qstr2 & "[CommentText], "
                        str = str & "?,"
                        AddTextParameter(insertCmd, intfeedback.FeedbackComments(i).CommentText)
                    End If

                    qstr2 = qstr2 & "[CommentTime], "
                    str = str & "?,"
                    ' An unspecified time arrives as the default Date value and is still written.
                    AddParameter(insertCmd, ADODB.DataTypeEnum.adDate, intfeedback.FeedbackComments(i).CommentTime)

                    qstr2 = qstr2 & "[CommentType], "
                    str = str & "?,"
                    ' Enum values are stored as their names, not their numbers.
                    AddTextParameter(insertCmd, intfeedback.FeedbackComments(i).CommentType.ToString)

                    qstr2 = qstr2 & "[IntFeedbackID], "
                    str = str & "?,"
                    AddTextParameter(insertCmd, intfeedback.FeedbackComments(i).FeedbackID)

                    If intfeedback.FeedbackComments(i).FeedbackResponse Is Nothing = False Then
                        qstr2 = qstr2 & "[FeedbackResponse], "
                        str = str & "?,"
                        AddTextParameter(insertCmd, intfeedback.FeedbackComments(i).FeedbackResponse)
                    End If

                    If intfeedback.FeedbackComments(i).Followup Is Nothing = False Then
                        qstr2 = qstr2 & "[Followup], "
                        str = str & "?,"
                        AddTextParameter(insertCmd, intfeedback.FeedbackComments(i).Followup.ToString)
                    End If

                    qstr2 = qstr2 & "[FollowupReplaced], "
                    str = str & "?,"
                    AddParameter(insertCmd, ADODB.DataTypeEnum.adBoolean, intfeedback.FeedbackComments(i).FollowupReplaced)

                    qstr2 = qstr2 & "[ItemID], "
                    str = str & "?,"
                    AddTextParameter(insertCmd, intfeedback.FeedbackComments(i).ItemID)

                    If intfeedback.FeedbackComments(i).ItemPrice Is Nothing = False Then
                        qstr2 = qstr2 & "[ItemPrice], "
                        str = str & "?,"
                        ' Stored as a double from the amount's Value, and only when a price object
                        ' exists.
                        AddParameter(insertCmd, ADODB.DataTypeEnum.adDouble, intfeedback.FeedbackComments(i).ItemPrice.Value)
                    End If

                    qstr2 = qstr2 & "[ItemTitle], "
                    str = str & "?,"
                    AddTextParameter(insertCmd, intfeedback.FeedbackComments(i).ItemTitle)

                    qstr2 = qstr2 & "[ResponseReplaced], "
                    str = str & "?,"
                    AddParameter(insertCmd, ADODB.DataTypeEnum.adBoolean, intfeedback.FeedbackComments(i).ResponseReplaced)

                    qstr2 = qstr2 & "[Role], "
                    str = str & "?,"
                    AddTextParameter(insertCmd, intfeedback.FeedbackComments(i).Role.ToString)

                    qstr2 = qstr2 & "[TransactionID], "
                    str = str & "?,"
                    AddTextParameter(insertCmd, intfeedback.FeedbackComments(i).TransactionID)

                    ' UserID is the last column and takes a literal value, which closes the values
                    ' list without a trailing comma, for example "...[UserID] ) VALUES
                    ' (?,?,...,?,42)".
                    qstr2 = qstr2 & "[UserID] "
                    str = str & "" & CurrentUserID.ToString & ""

                    str = str & ")"
                    qstr = qstr2 & str
                    insertCmd.CommandText = qstr
                    ' count receives the number of records affected.
                    insertCmd.Execute(count)

                Else
                    ' Entries are assumed to arrive newest first, so the first stored ID ends the
                    ' scan and anything after it is not checked.
                    isNew = True
                    rs.Close()
                    Exit For
                End If
                rs.Close()
            Next i
            Return isNew

        Catch ex As Exception
            ' The open recordset is closed before the exception is rethrown; GetFeedbackInt
            ' catches it and copies the message into ErrorMessage.
            If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Loops one page per pass. It returns the first page that holds a stored ID, the single page
    ''' when not writing, "End" for an empty page, or the error message.
    ''' </summary>
    Private Function GetFeedbackInt(ByVal UserID As String, ByVal WriteToDB As Boolean, ByVal pagenum As Integer) As FeedbackType
        Dim returnfeedback As New FeedbackType
        Dim getfeedback As eBay.Service.Call.GetFeedbackCall
        Dim feed As eBay.Service.Core.Soap.FeedbackDetailTypeCollection
        Dim i As Integer
        Dim isNew As Boolean
        
        Do While True

            Try
                getfeedback = New eBay.Service.Call.GetFeedbackCall(context)
                getfeedback.Pagination = New eBay.Service.Core.Soap.PaginationType
                getfeedback.Pagination.PageNumber = pagenum
                ' With 100 entries per page, entry 250 is on page 3.
                getfeedback.Pagination.EntriesPerPage = 100
                getfeedback.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnAll)
                feed = getfeedback.GetFeedback(UserID)
                ' An empty page is how paging ends, marked by the text "End".
                If feed.Count = 0 Then
                    returnfeedback.ErrorMessage = "End"
                    Return returnfeedback
                End If
                ' Later pages overwrite the score fields, so the returned score comes from the
                ' last page fetched.
                If getfeedback.FeedbackSummary Is Nothing = False Then
                    returnfeedback.FeedbackScore.Positive = getfeedback.FeedbackSummary.UniquePositiveFeedbackCount
                    returnfeedback.FeedbackScore.Negative = getfeedback.FeedbackSummary.UniqueNegativeFeedbackCount
                    returnfeedback.FeedbackScore.Score = getfeedback.FeedbackScore
                End If

                ' ReDim without Preserve drops the previous page, and the size argument is the
                ' upper bound, so there are feed.Count + 1 elements.
                ReDim returnfeedback.FeedbackComments(feed.Count)

                For i = 0 To feed.Count - 1
                    With returnfeedback.FeedbackComments(i)
                        .CommentingUser = feed.Item(i).CommentingUser
                        ' The SDK sets the Specified flags for value fields that were actually
                        ' sent; without a flag the field keeps its default.
                        If feed.Item(i).CommentingUserScoreSpecified = True Then .CommentingUserScore = feed.Item(i).CommentingUserScore
                        If feed.Item(i).CommentReplacedSpecified = True Then .CommentReplaced = feed.Item(i).CommentReplaced
                        If feed.Item(i).CommentTimeSpecified = True Then .CommentTime = feed.Item(i).CommentTime
                        .CommentText = feed.Item(i).CommentText
                        If feed.Item(i).CommentTypeSpecified = True Then .CommentType = feed.Item(i).CommentType
                        .ItemID = feed.Item(i).ItemID
                        .FeedbackID = feed.Item(i).FeedbackID
                        .FeedbackResponse = feed.Item(i).FeedbackResponse
                        .Followup = feed.Item(i).Followup
                        If feed.Item(i).FollowUpReplacedSpecified = True Then .FollowupReplaced = feed.Item(i).FollowUpReplaced

                        .ItemPrice = feed.Item(i).ItemPrice
                        .ItemTitle = feed.Item(i).ItemTitle
                        If feed.Item(i).ResponseReplacedSpecified = True Then .ResponseReplaced = feed.Item(i).ResponseReplaced
                        If feed.Item(i).RoleSpecified = True Then .Role = feed.Item(i).Role
                        .TransactionID = feed.Item(i).TransactionID

                    End With
                Next i
                If WriteToDB = True Then
                    isNew = WriteToDatabase(returnfeedback)
                    ' A page that was entirely new means older unseen entries may follow, so the
                    ' next page is requested.
                    If isNew = False Then
                        pagenum += 1
                        GoTo Back
                    End If
                End If

                Return returnfeedback

            Catch ex As Exception
                ' Any SDK or database error ends paging, and returnfeedback may still hold the
                ' comments of the page that failed.
                returnfeedback.ErrorMessage = ex.Message
                Return returnfeedback
            End Try
            Exit Do
' Jump target at the loop end, so control re-enters the loop with the incremented page number.
Back:
        Loop
    End Function

    ''' <summary>
    ''' Must be set before any call, since each SDK call object is built from it.
    ''' </summary>
    Public context As eBay.Service.Core.Sdk.ApiContext


    ''' <summary>
    ''' Collects all pages, 200 transactions per page, starting at page 1. A failed page ends it with
    ''' the pages collected so far.
    ''' </summary>
    Public Function GetAllItemsAwaitingFeedback() As eBay.Service.Core.Soap.TransactionTypeCollection

        Dim reply As eBay.Service.Core.Soap.PaginatedTransactionArrayType
        Dim tmptrans As eBay.Service.Core.Soap.TransactionType
        Dim pagecount As Integer = 1
        Dim returncol As New eBay.Service.Core.Soap.TransactionTypeCollection


        Do While True

            reply = GetItemsAwaitingFeedback(pagecount)
            If reply Is Nothing Then Return returncol

            For Each tmptrans In reply.TransactionArray
                returncol.Add(tmptrans)
            Next
            ' The total page count is read from each reply, so with 3 pages the loop requests
            ' pages 1, 2 and 3 and then returns.
            If pagecount >= reply.PaginationResult.TotalNumberOfPages Then
                Return returncol
            Else
                pagecount = pagecount + 1
            End If
        Loop
    End Function

    Public Function GetItemsAwaitingFeedback(ByVal PageNum As Integer, Optional ByVal NumPerPage As Integer = 200) As eBay.Service.Core.Soap.PaginatedTransactionArrayType
        Try
            Dim getfeedback As New eBay.Service.Call.GetItemsAwaitingFeedbackCall(context)
            Dim pag As New eBay.Service.Core.Soap.PaginationType
            pag.PageNumber = PageNum
            pag.EntriesPerPage = NumPerPage
            getfeedback.Pagination = pag
            getfeedback.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnAll)
            Return getfeedback.GetItemsAwaitingFeedback(pag)
        Catch ex As Exception
            ' Any failure, whether network, authentication or a bad page number, comes back as
            ' Nothing, which callers check instead of catching.
            Return Nothing
        End Try

    End Function

End Class
