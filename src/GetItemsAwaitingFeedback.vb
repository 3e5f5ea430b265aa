''' <summary>
''' Pulls a user's feedback from the eBay Trading API page by page, copies it into plain structures
''' and can store new entries in a local Feedback table; LeaveFeedback posts feedback through the
''' same context. GetFeedback hands off to GetFeedbackInt, which fetches a page, maps it into
''' FeedbackType and, when asked, passes it to WriteToDatabase. That method inserts rows until it
''' meets one already stored and reports whether it did, which decides whether the next page is
''' fetched. The public context must be set before any call, and NewFeedback fires for each comment
''' inserted.
''' </summary>
Public Class GetItemsAwaitingFeedback
    'this class update the database, or receieves the information from other sources
    'feedback searches see the data in the database.
    Public context As eBay.Service.Core.Sdk.ApiContext

    ''' <summary>
    ''' Totals from the feedback summary: Positive and Negative are the unique counts, and Score is
    ''' the call's overall feedback score.
    ''' </summary>
    Public Structure FeedBackScoreType
        Dim Positive As Integer
        Dim Negative As Integer
        Dim Score As Integer
    End Structure
    ''' <summary>
    ''' One feedback entry copied field by field from the API; flag, time, type, role and score
    ''' fields keep their default values when the API marks them as not specified.
    ''' </summary>
    Public Structure FeedbackCommentsType
        Dim CommentingUser As String 'string
        Dim CommentingUserScore As Integer
        Dim ItemID As String 'string
        Dim CommentType As eBay.Service.Core.Soap.CommentTypeCodeType 'CommentTypeCodeType
        Dim CommentText As String 'string
        Dim CommentReplaced As Boolean 'boolean
        Dim CommentTime As Date 'dateTime
        Dim FeedbackID As String 'string
        Dim FeedbackResponse As String 'string
        Dim Followup As String 'string
        Dim FollowupReplaced As Boolean 'boolean
        Dim ItemPrice As eBay.Service.Core.Soap.AmountType 'AmountType
        Dim ItemTitle As String 'string
        Dim ResponseReplaced As Boolean 'boolean
        Dim Role As eBay.Service.Core.Soap.TradingRoleCodeType
        Dim TransactionID As String 'string
    End Structure
    ''' <summary>
    ''' Result of one fetch. ErrorMessage stays Nothing on success, is "End" when a page came back
    ''' empty, or holds an exception message; FeedbackComments has one trailing empty element beyond
    ''' the real entries.
    ''' </summary>
    Public Structure FeedbackType
        Dim FeedbackScore As FeedBackScoreType
        Dim FeedbackComments() As FeedbackCommentsType
        Dim ErrorMessage As String
    End Structure
    Public Structure LeaveFeedbackType
        Dim UserID As String
        Dim ItemID As String
        Dim TransactionID As String
        Dim Type As eBay.Service.Core.Soap.CommentTypeCodeType
        Dim Comments As String
    End Structure
    ''' <summary>
    ''' Reports the outcome as text: the name of the response Ack code on a completed call, or the
    ''' exception message when the call throws, so callers must compare the string to tell the two
    ''' apart.
    ''' </summary>
    Function LeaveFeedback(ByVal InFeedback As LeaveFeedbackType) As String
        Try
            Dim call1 As New eBay.Service.Call.LeaveFeedbackCall(context)
            call1.LeaveFeedback(InFeedback.UserID, InFeedback.ItemID, InFeedback.TransactionID, InFeedback.Type, InFeedback.Comments)
            Return call1.ApiResponse.Ack.ToString
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Raised by WriteToDatabase just before a comment missing from the Feedback table is inserted,
    ''' carrying the commenting user as targetuserid.
    ''' </summary>
    Public Event NewFeedback(ByVal itemid As String, ByVal transactionid As String, ByVal targetuserid As String, ByVal CommentType As eBay.Service.Core.Soap.CommentTypeCodeType)
    Function GetFeedback(ByVal UserID As String, ByVal WriteToDB As Boolean, ByVal PageNum As Integer) As FeedbackType
        Return GetFeedbackInt(UserID, WriteToDB, PageNum)
    End Function
    Private Function WriteToDatabase(ByVal intfeedback As FeedbackType) As Boolean
        Dim i As Integer
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Dim ReachedExistingFB As Boolean = False
        ' ReDim in GetFeedbackInt sizes the array one larger than the page, so subtracting 1 skips
        ' the empty trailing slot: a 50-entry page gives UBound 50 and loop indexes 0 to 49.
        Dim UpperFB As Integer = UBound(intfeedback.FeedbackComments) - 1
        Try
            For i = 0 To UpperFB
                ' The lookup is scoped to CurrentUserID and the feedback ID, with single quotes
                ' doubled so an ID containing an apostrophe stays inside the literal.
                Dim str As String = "Select * from Feedback where UserID=" & CurrentUserID.ToString & " AND intFeedbackID='" & Replace(intfeedback.FeedbackComments(i).FeedbackID, "'", "''") & "'"
                rs.Open(str)
                If rs.EOF = True Then 'the Feedback record does not exist in our database
                    RaiseEvent NewFeedback(intfeedback.FeedbackComments(i).ItemID, intfeedback.FeedbackComments(i).TransactionID, intfeedback.FeedbackComments(i).CommentingUser, intfeedback.FeedbackComments(i).CommentType)
                    'insert the record
                    Dim str1, str2 As String
                    str1 = "INSERT INTO feedback ("
                    str2 = ") VALUES ("
                    ' Optional columns are appended to both str1 and str2 only when the value is
                    ' not Nothing, keeping names and values paired; every entry ends in a comma
                    ' except the final UserID.
                    If intfeedback.FeedbackComments(i).CommentingUser Is Nothing = False Then str1 = str1 & "[CommentingUser]," : str2 = str2 & "'" & Replace(intfeedback.FeedbackComments(i).CommentingUser.ToString, "'", "''") & "',"
                    str1 = str1 & "[CommentingUserScore],"
                    str2 = str2 & "" & intfeedback.FeedbackComments(i).CommentingUserScore.ToString & ","
                    str1 = str1 & "[CommentReplaced], "
                    str2 = str2 & "" & intfeedback.FeedbackComments(i).CommentReplaced.ToString & ","
                    If intfeedback.FeedbackComments(i).CommentText Is Nothing = False Then str1 = str1 & "[CommentText], " : str2 = str2 & "'" & removebadchars(intfeedback.FeedbackComments(i).CommentText) & "',"
                    str1 = str1 & "[CommentTime], "
                    str2 = str2 & "'" & intfeedback.FeedbackComments(i).CommentTime.ToString & "',"
                    str1 = str1 & "[CommentType], "
                    str2 = str2 & "'" & intfeedback.FeedbackComments(i).CommentType.ToString & "',"
                    str1 = str1 & "[IntFeedbackID], "
                    str2 = str2 & "'" & Replace(intfeedback.FeedbackComments(i).FeedbackID, "'", "''") & "',"
                    If intfeedback.FeedbackComments(i).FeedbackResponse Is Nothing = False Then str1 = str1 & "[FeedbackResponse], " : str2 = str2 & "'" & removebadchars(intfeedback.FeedbackComments(i).FeedbackResponse) & "',"
                    If intfeedback.FeedbackComments(i).Followup Is Nothing = False Then str1 = str1 & "[Followup], " : str2 = str2 & "'" & Replace(intfeedback.FeedbackComments(i).Followup.ToString, "'", "''") & "',"
                    str1 = str1 & "[FollowupReplaced], "
                    str2 = str2 & "" & intfeedback.FeedbackComments(i).FollowupReplaced & ","
                    str1 = str1 & "[ItemID], "
                    str2 = str2 & "'" & Replace(intfeedback.FeedbackComments(i).ItemID, "'", "''") & "',"
                    ' The price uses the invariant culture so the decimal separator is a period
                    ' whatever the machine's regional settings, since it is written unquoted into
                    ' the SQL.
                    If intfeedback.FeedbackComments(i).ItemPrice Is Nothing = False Then str1 = str1 & "[ItemPrice], " : str2 = str2 & "" & intfeedback.FeedbackComments(i).ItemPrice.Value.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                    str1 = str1 & "[ItemTitle], "
                    str2 = str2 & "'" & Replace(intfeedback.FeedbackComments(i).ItemTitle, "'", "''") & "',"
                    str1 = str1 & "[ResponseReplaced], "
                    str2 = str2 & "" & intfeedback.FeedbackComments(i).ResponseReplaced & ","
                    str1 = str1 & "[Role], "
                    str2 = str2 & "'" & intfeedback.FeedbackComments(i).Role.ToString & "',"
                    str1 = str1 & "[TransactionID], "
                    str2 = str2 & "'" & Replace(intfeedback.FeedbackComments(i).TransactionID, "'", "''") & "',"
                    str1 = str1 & "[UserID] "
                    str2 = str2 & "" & CurrentUserID.ToString & ""
                    str2 = str2 & ")"
                    str = str1 & str2
                    cnn.Execute(str)
                Else
                    ' Found a stored copy: scanning stops here, so later entries on this page are
                    ' neither checked nor inserted, and True tells the caller not to fetch further
                    ' pages.
                    ReachedExistingFB = True
                    rs.Close()
                    Exit For
                End If
                rs.Close()
            Next
            ' False means every entry on the page was new.
            Return ReachedExistingFB
        Catch ex As Exception
            ' Closes the recordset if a lookup or insert failed while it was open, then rethrows
            ' so GetFeedbackInt records the message.
            If rs.State <> ADODB.ObjectStateEnum.adStateClosed Then rs.Close()
            Throw
        End Try
    End Function
    Private Function GetFeedbackInt(ByVal UserID As String, ByVal WriteToDB As Boolean, ByVal pagenum As Integer) As FeedbackType
        'get the ebay feedback for the defined User. Comments will contain 1 for each
        'feedback comment.
        Dim tmpfeedback As FeedbackType
        Do While True
            Try
                Dim call1 As New eBay.Service.Call.GetFeedbackCall(context)
                call1.Pagination = New eBay.Service.Core.Soap.PaginationType
                call1.Pagination.PageNumber = pagenum
                call1.Pagination.EntriesPerPage = 50
                call1.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnAll)

                Dim feedbackItems As eBay.Service.Core.Soap.FeedbackDetailTypeCollection = call1.GetFeedback(UserID)
                ' An empty page ends paging with "End"; after earlier passes, tmpfeedback still
                ' holds the score and comments of the previous page.
                If feedbackItems.Count = 0 Then
                    tmpfeedback.ErrorMessage = "End"
                    Return tmpfeedback
                End If
                If call1.FeedbackSummary Is Nothing = False Then
                    tmpfeedback.FeedbackScore.Positive = call1.FeedbackSummary.UniquePositiveFeedbackCount
                    tmpfeedback.FeedbackScore.Negative = call1.FeedbackSummary.UniqueNegativeFeedbackCount
                    tmpfeedback.FeedbackScore.Score = call1.FeedbackScore
                End If
                ' ReDim with the count as upper bound allocates Count + 1 elements; for 50 entries
                ' the indexes run 0 to 50 and slot 50 stays empty.
                ReDim tmpfeedback.FeedbackComments(feedbackItems.Count)
                Dim i As Integer
                For i = 0 To feedbackItems.Count - 1
                    With tmpfeedback.FeedbackComments(i)
                        .CommentingUser = feedbackItems(i).CommentingUser
                        ' Value-type fields are copied only when their Specified flag is set;
                        ' otherwise they keep the zero or default of a fresh element.
                        If feedbackItems(i).CommentingUserScoreSpecified = True Then .CommentingUserScore = feedbackItems(i).CommentingUserScore
                        If feedbackItems(i).CommentReplacedSpecified = True Then .CommentReplaced = feedbackItems(i).CommentReplaced
                        If feedbackItems(i).CommentTimeSpecified = True Then .CommentTime = feedbackItems(i).CommentTime
                        .CommentText = feedbackItems(i).CommentText
                        If feedbackItems(i).CommentTypeSpecified = True Then .CommentType = feedbackItems(i).CommentType
                        .ItemID = feedbackItems(i).ItemID
                        .FeedbackID = feedbackItems(i).FeedbackID
                        .FeedbackResponse = feedbackItems(i).FeedbackResponse
                        .Followup = feedbackItems(i).Followup
                        If feedbackItems(i).FollowUpReplacedSpecified = True Then .FollowupReplaced = feedbackItems(i).FollowUpReplaced
                        .ItemPrice = feedbackItems(i).ItemPrice
                        .ItemTitle = feedbackItems(i).ItemTitle
                        If feedbackItems(i).ResponseReplacedSpecified = True Then .ResponseReplaced = feedbackItems(i).ResponseReplaced
                        If feedbackItems(i).RoleSpecified = True Then .Role = feedbackItems(i).Role
                        .TransactionID = feedbackItems(i).TransactionID
                    End With
                Next
                If WriteToDB = True Then
                    ' Example: page 1 holds 50 new entries, so WriteToDatabase returns False,
                    ' pagenum becomes 2 and the loop fetches again; it stops on a page that
                    ' reaches a stored entry or on an empty page.
                    If WriteToDatabase(tmpfeedback) = False Then
                        pagenum += 1
                        Continue Do
                    End If
                End If
                Return tmpfeedback
            Catch ex As Exception
                tmpfeedback.ErrorMessage = ex.Message
                Exit Do
            End Try
        Loop
        Return tmpfeedback
    End Function
End Class
