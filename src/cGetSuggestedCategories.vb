' Asks the eBay API for the categories it suggests for a free-text query, with full detail
' requested, and returns them as a collection.
Imports eBay.Service.Call
Imports eBay.Service.Core.Soap
Imports eBay.Service.Util
Public Class cGetSuggestedCategories
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Public Function GetSuggestedCategories(ByVal Query As String) As SuggestedCategoryTypeCollection
        ' Starting with an empty collection means a failed call gives the caller an empty result,
        ' not Nothing, while the error is shown in a message box.
        Dim spc As New SuggestedCategoryTypeCollection
        Try
            Dim xapi As New GetSuggestedCategoriesCall(Context)
            xapi.DetailLevelList = New DetailLevelCodeTypeCollection
            xapi.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)
            spc = xapi.GetSuggestedCategories(Query)

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cGetSuggestedCategeories.GetSuggestedCategories", MsgBox2.MsgType.APIError)
        End Try
        Return spc
    End Function
End Class
