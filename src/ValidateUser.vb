' Builds a report on an eBay user by pairing the user's feedback with the listings the user sold
' in the last 30 days. GetFeedbackInfo first fetches the feedback list through cFeedback, then the
' listings through cGetSellerEvents, copying the shared Context field onto each helper before its
' call. Each listing with a sold quantity above zero gets an ItemDetailsType entry. That entry is
' filled from a feedback comment with the same item ID when one is found.
Imports eBay.Service.Core.Soap

Public Class ValidateUser
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' One entry per sold listing; FeedbackReceived and FeedbackType keep False and CustomCode when
    ''' no comment for the item is found.
    ''' </summary>
    Public Structure ItemDetailsType
        Dim itemid As String
        Dim starttime As Date
        Dim endtime As Date
        Dim itemtitle As String
        Dim FeedbackUser As String
        Dim FeedbackUserScore As Integer
        Dim FeedbackReceived As Boolean
        Dim FeedbackType As CommentTypeCodeType
    End Structure
    Public Structure ValidationType
        Dim feedback As cFeedback.FeedbackType
        Dim OverallScore As Integer
        Dim ItemDetails() As ItemDetailsType
    End Structure

    Public Function GetFeedbackInfo(ByVal userid As String) As ValidationType
        Dim lit As ItemType
        Dim iCount As Integer
        Dim i As Integer

        Dim colItems As ItemTypeCollection
        Dim cGetFeedBack As cFeedback = New cFeedback
        Dim cGetSellerEvents As cGetSellerEvents

        cGetFeedBack.context = Context

        Dim Feedback As cFeedback.FeedbackType = cGetFeedBack.GetFeedback(userid, False, 1)
        Dim ValidateUser As ValidationType

        ValidateUser.feedback = Feedback

        Dim ubFeedback As Integer = UBound(Feedback.FeedbackComments)

        cGetSellerEvents = New cGetSellerEvents
        cGetSellerEvents.Context = Context
        colItems = cGetSellerEvents.GetSellerEvents(userid, Now.AddDays(-30), Now)

        ' The array is sized for every listing, filled from index 0 with sold ones only, then
        ' trimmed; e.g. 5 listings of which 2 sold leave 2 entries.
        ReDim ValidateUser.ItemDetails(colItems.Count - 1)

        iCount = 0

        For Each lit In colItems
            If lit.SellingStatus.QuantitySoldSpecified = True Then
                If lit.SellingStatus.QuantitySold > 0 Then
                    ValidateUser.ItemDetails(iCount).itemid = lit.ItemID
                    ValidateUser.ItemDetails(iCount).itemtitle = lit.Title
                    ValidateUser.ItemDetails(iCount).starttime = lit.ListingDetails.StartTime
                    ValidateUser.ItemDetails(iCount).endtime = lit.ListingDetails.EndTime
                    ValidateUser.ItemDetails(iCount).FeedbackReceived = False
                    ' These defaults stay when the search below finds no comment with this item
                    ' ID.
                    ValidateUser.ItemDetails(iCount).FeedbackType = CommentTypeCodeType.CustomCode

                    ' Scans backwards and stops at the first comment whose ItemID matches, so with
                    ' duplicates the one at the higher index wins.
                    For i = ubFeedback - 1 To 0 Step -1
                        If Feedback.FeedbackComments(i).ItemID = ValidateUser.ItemDetails(iCount).itemid Then
                            ValidateUser.ItemDetails(iCount).FeedbackUser = Feedback.FeedbackComments(i).CommentingUser
                            ValidateUser.ItemDetails(iCount).FeedbackUserScore = Feedback.FeedbackComments(i).CommentingUserScore
                            ValidateUser.ItemDetails(iCount).FeedbackReceived = True
                            ValidateUser.ItemDetails(iCount).FeedbackType = Feedback.FeedbackComments(i).CommentType
                            Exit For
                        End If
                    Next

                    iCount += 1
                End If
            End If
        Next

        ' Trims to the sold count; with none sold, iCount - 1 is -1 and the array ends up empty.
        ReDim Preserve ValidateUser.ItemDetails(iCount - 1)

        Return ValidateUser
    End Function

End Class
