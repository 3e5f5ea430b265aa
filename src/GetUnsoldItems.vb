Imports ADODB
Imports eBay.Service.Call
Public Class GetUnsoldItems
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Queues an unsold alert and stores the id only when UnsoldItems has no row for it. Repeated
    ''' runs therefore alert once per item.
    ''' </summary>
    Private Sub AddToDB(ByVal itemid As Long)
        Dim rs As New ADODB.Recordset
        Dim f As New cDatabase
        rs.ActiveConnection = [cnn]
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim SQL As String = "Select * from UnsoldItems where (itemid='" & itemid.ToString & "')"
        rs.Open(SQL)
        ' The alert is queued before the row is written.
        If rs.EOF Then 'ok new item
            Al.AddToAlertQ(cAlerts.AlertType.aSellItemUnsold, itemid, 0)
            f.UpdateInit()
            f.UpdateAdd("itemid", itemid.ToString)
            f.CreateWrite("UnsoldItems", "")
        End If
        rs.Close()
    End Sub
    ''' <summary>
    ''' Fetches the unsold listings of the last 14 days and passes each id to AddToDB. An
    ''' exception is passed on to the caller once the remaining items have been processed.
    ''' </summary>
    Public Sub GetUnsoldItemsWriteDB()
        Try
            Dim lAPI As New GetMyeBaySellingCall(Context)


            lAPI.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnAll)

            lAPI.UnsoldList = New eBay.Service.Core.Soap.ItemListCustomizationType()
            lAPI.UnsoldList.DurationInDays = 14
            lAPI.GetMyeBaySelling()

            Dim listing As New eBay.Service.Core.Soap.ItemListCustomizationType()
            Dim li As Integer
            If lAPI.UnsoldListReturn IsNot Nothing AndAlso lAPI.UnsoldListReturn.ItemArray IsNot Nothing AndAlso lAPI.UnsoldListReturn.ItemArray.Count > 0 Then
                Dim firstError As Exception = Nothing
                'count the ended items
                For li = 0 To lAPI.UnsoldListReturn.ItemArray.Count - 1
                    ' If an ItemID is not numeric, CLng throws; the remaining items are
                    ' still processed and the first error is raised afterwards.
                    Try
                        AddToDB(CLng(lAPI.UnsoldListReturn.ItemArray(li).ItemID))
                    Catch itemEx As Exception
                        If firstError Is Nothing Then firstError = itemEx
                    End Try
                Next
                If firstError IsNot Nothing Then Throw firstError
            End If

        Catch ex As Exception
            ' this method throws exceptions
            Throw
        End Try
    End Sub
End Class
