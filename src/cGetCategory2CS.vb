Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

''' <summary>
''' Maps each category to the characteristics set of its item specifics (CategoriesAttribute2CS),
''' which cGetAttributeCS then fills in. Context must be set first.
''' </summary>
Public Class cGetCategory2CS
    Public Context As ApiContext

    ''' <summary>
    ''' Returns False, with the table untouched, when eBay gives no mapping.
    ''' </summary>
    Public Function GetCategory2CSWriteDB() As Boolean
        Dim categories As CategoryTypeCollection
        Try
            Dim apicall As New GetCategory2CSCall(Context)
            apicall.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)
            categories = apicall.GetCategory2CS()
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cGetCategory2CS.GetCategory2CSWriteDB", MsgBox2.MsgType.APIError)
            Return False
        End Try
        If categories Is Nothing OrElse categories.Count = 0 Then Return False

        ' Delete the old values
        [Global].cnn.Execute("DELETE * from CategoriesAttribute2CS")

        ' AttributeID holds the characteristics set id, which the readers join to
        ' CatsAttributes.CharSetID.
        Dim db As New cDatabase
        For Each category As CategoryType In categories
            If category.CharacteristicsSets Is Nothing Then Continue For
            For Each charSet As CharacteristicsSetType In category.CharacteristicsSets
                db.UpdateInit()
                db.UpdateAdd("CategoryID", CLng(category.CategoryID))
                db.UpdateAdd("CharacteristicsName", charSet.Name)
                db.UpdateAdd("AttributeID", charSet.AttributeSetID)
                db.UpdateAdd("intSiteId", CInt(Context.Site))
                db.CreateWrite("CategoriesAttribute2CS", "")
            Next
        Next
        Return True
    End Function
End Class
