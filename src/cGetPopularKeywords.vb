' Wraps the SDK's GetPopularKeywords call. The public method fixes pagination at page 1 with 10
' entries per page and passes it, along with the caller's category list, child-category flag and
' keyword limit, to the private method that makes the request. Failures are reported through
' MsgBox2 and yield an empty collection instead of an exception.
Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
Public Class cGetPopularKeywords
    ''' <summary>
    ''' Must be set before GetPopularKeywords is called.
    ''' </summary>
    Public Context As ApiContext
    Private GPKResults() As String

    Public Function GetPopularKeywords(ByVal CategoryIDList As StringCollection, _
        ByVal IncludeChildCategories As Boolean, ByVal MaxKeywords As Integer) As CategoryTypeCollection

        Dim Pagination As PaginationType = New PaginationType
        Pagination.PageNumber = 1
        Pagination.EntriesPerPage = 10
        Return GetPopularKeywordsInt(CategoryIDList, IncludeChildCategories, MaxKeywords, Pagination)
    End Function

    Private Function GetPopularKeywordsInt(ByVal CategoryIDList As StringCollection, _
            ByVal IncludeChildCategories As Boolean, ByVal MaxKeywords As Integer, ByVal Pagination As PaginationType) As CategoryTypeCollection
        Dim GPKO2 As CategoryTypeCollection = New CategoryTypeCollection
        Try
            Dim apiCall As GetPopularKeywordsCall = New GetPopularKeywordsCall(Context)
            apiCall.DetailLevelList = New DetailLevelCodeTypeCollection()
            apiCall.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)

            ' If the call throws, GPKO2 keeps the empty collection created above, so callers get
            ' an empty result rather than an exception.
            GPKO2 = apiCall.GetPopularKeywords(CategoryIDList, IncludeChildCategories, MaxKeywords, Pagination)
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cGetPopularKeywords.GetPopularKeywordsInt", MsgBox2.MsgType.APIError)
        End Try
        Return GPKO2
    End Function


    Public Structure GetPopularKeywordsOutputType
        Dim CategoryArray As CategoryFeatureTypeCollection
        Dim HasMore As Boolean
    End Structure

    Public Structure GetPopularKeywordsType
        Dim CategoryID As String
        Dim IncludeChildren As Boolean
        Dim MaxKeywords As Integer
        Dim Pagination As PaginationType
    End Structure
End Class
