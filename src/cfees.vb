''' <summary>
''' Writes one Fees row through cDatabase, calling UpdateInit, then UpdateAdd for each column, then
''' CreateWrite. The three other fee columns are always written as 0, and the listing fee is stored
''' in its own column and returned.
''' </summary>
Public Class cfees
    Public Shared Function AddFeesToDB(ByVal ItemId As String, ByVal fees As eBay.Service.Core.Soap.FeeTypeCollection) As Single
        Dim tmpfee As eBay.Service.Core.Soap.FeeType
        Dim str As String = ""
        Dim affected As Integer
        Dim listfee As Single = 0

        Dim cdb As New cDatabase
        cdb.UpdateInit()

        cdb.UpdateAdd("UserId", CurrentUserID)
        cdb.UpdateAdd("ListingId", ItemId)
        cdb.UpdateAdd("FinalValueFee", 0)
        cdb.UpdateAdd("PayPalFee", 0)
        cdb.UpdateAdd("RelistingFee", 0)


        For Each tmpfee In fees
            If tmpfee.Fee.Value > 0 Then
                If tmpfee.Name <> "ListingFee" Then
                    ' Every other positive fee goes into one text field, so a fee of 1.234 named
                    ' FeaturedFee adds "FeaturedFee=1.23,".
                    str = str & tmpfee.Name & "=" & Format(Round(tmpfee.Fee.Value, 2), "0.00") & ","
                Else
                    cdb.UpdateAdd("ListingFee", tmpfee.Fee.Value)
                    listfee = tmpfee.Fee.Value
                End If


            End If
        Next tmpfee
        cdb.UpdateAdd("ListingDetails", str)
        affected = cdb.CreateWrite("Fees", "").RecordsAffected
        Return listfee
    End Function
End Class
