Imports eBay.Service.Call
Imports eBay.Service.Core.Soap

''' <summary>
''' One item from the site through GetItem, flattened into GetItemType. Context and itemid must be
''' set before GetItemInfo. Not to be confused with cGetItemDetails, which reads the local items
''' table only.
''' </summary>
Public Class GetItemDetails
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Public itemid As String

    Public Structure ItemCharityType
        Dim DonateToCharity As Boolean
        Dim DonateToCharityName As String
        Dim DonateCharityPercentage As Integer
    End Structure

    Public Structure GetItemType
        Dim Title As String
        Dim Subtitle As String
        Dim StartPrice As Single
        Dim CurrentPrice As Single
        Dim CurrentPriceCurrency As Integer
        Dim BidCount As Integer
        Dim ReservePrice As Single
        Dim BuyItNowPrice As Single
        Dim Duration As Integer
        Dim PrivateListing As Boolean
        Dim StartTime As Date
        Dim EndTime As Date
        Dim Quantity As Integer
        Dim QuantitySold As Integer
        Dim WatchCount As Long
        Dim Charity As ItemCharityType
    End Structure

    ''' <summary>
    ''' A failed call is discarded, as in cGetUser: the fields then keep their empty values.
    ''' </summary>
    Public Function GetItemInfo() As GetItemType
        Dim info As New GetItemType
        info.Title = ""
        info.Subtitle = ""
        info.Charity.DonateToCharityName = ""
        Try
            Dim xapi As New GetItemCall(Context)
            Dim item As ItemType = xapi.GetItem(itemid)
            With item
                info.Title = .Title
                If .SubTitle IsNot Nothing Then info.Subtitle = .SubTitle
                If .StartPrice IsNot Nothing Then info.StartPrice = .StartPrice.Value
                If .ReservePrice IsNot Nothing Then info.ReservePrice = .ReservePrice.Value
                If .BuyItNowPrice IsNot Nothing Then info.BuyItNowPrice = .BuyItNowPrice.Value
                If .SellingStatus IsNot Nothing Then
                    If .SellingStatus.CurrentPrice IsNot Nothing Then
                        info.CurrentPrice = .SellingStatus.CurrentPrice.Value
                        info.CurrentPriceCurrency = .SellingStatus.CurrentPrice.currencyID
                    End If
                    info.BidCount = .SellingStatus.BidCount
                    info.QuantitySold = .SellingStatus.QuantitySold
                End If
                ' "Days_7" is stored as 7; GTC as 0.
                info.Duration = CInt(ListItem.ConvertDurationTypeToExternal(.ListingDuration))
                info.PrivateListing = .PrivateListing
                If .ListingDetails IsNot Nothing Then
                    info.StartTime = .ListingDetails.StartTime
                    info.EndTime = .ListingDetails.EndTime
                End If
                info.Quantity = .Quantity
                info.WatchCount = .WatchCount
                If .Charity IsNot Nothing Then
                    info.Charity.DonateToCharity = True
                    If .Charity.CharityName IsNot Nothing Then info.Charity.DonateToCharityName = .Charity.CharityName
                    info.Charity.DonateCharityPercentage = CInt(.Charity.DonationPercent)
                End If
            End With
        Catch ex As Exception

        End Try
        Return info
    End Function

    ''' <summary>
    ''' Reads the item and keeps it in ListedItems under its ListingItemId, where cItemInfo looks
    ''' first next time. An existing row for the item is updated.
    ''' </summary>
    Public Function GetItemDetailsWriteDB(ByVal itemId As String) As GetItemType
        Me.itemid = itemId
        Dim info As GetItemType = GetItemInfo()
        ' The columns' values in order; ListingItemId comes last, as the update's condition.
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, CurrentUserID)
        AddParameter(cmd, ADODB.DataTypeEnum.adVarWChar, info.Title)
        AddParameter(cmd, ADODB.DataTypeEnum.adVarWChar, info.Subtitle)
        AddParameter(cmd, ADODB.DataTypeEnum.adDouble, info.StartPrice)
        AddParameter(cmd, ADODB.DataTypeEnum.adDouble, info.ReservePrice)
        AddParameter(cmd, ADODB.DataTypeEnum.adDouble, info.BuyItNowPrice)
        AddParameter(cmd, ADODB.DataTypeEnum.adBoolean, info.Charity.DonateToCharity)
        AddParameter(cmd, ADODB.DataTypeEnum.adVarWChar, info.Charity.DonateToCharityName)
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, info.Charity.DonateCharityPercentage)
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, info.Duration)
        AddParameter(cmd, ADODB.DataTypeEnum.adBoolean, info.PrivateListing)
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, info.Quantity)
        AddParameter(cmd, ADODB.DataTypeEnum.adDate, info.StartTime)
        AddParameter(cmd, ADODB.DataTypeEnum.adVarWChar, itemId)
        Dim RecordsAffected As Object = Nothing
        cmd.CommandText = "Update ListedItems set [UserID]=?, [ItemTitle]=?, [Subtitle]=?, [StartingPrice]=?, [ReservePrice]=?, [BuyItNowPrice]=?, [DonateToCharity]=?, [DonateToCharityName]=?, [DonateCharityPercentage]=?, [Duration]=?, [PrivateListing]=?, [Quantity]=?, [ListingTime]=? where [ListingItemId]=?"
        cmd.Execute(RecordsAffected)
        If RecordsAffected = 0 Then
            cmd.CommandText = "Insert into ListedItems ([UserID], [ItemTitle], [Subtitle], [StartingPrice], [ReservePrice], [BuyItNowPrice], [DonateToCharity], [DonateToCharityName], [DonateCharityPercentage], [Duration], [PrivateListing], [Quantity], [ListingTime], [ListingItemId]) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.Execute()
        End If
        Return info
    End Function

    ''' <summary>
    ''' Appends the value for the next ? mark; a text's size is kept at least 1.
    ''' </summary>
    Private Shared Sub AddParameter(ByVal cmd As ADODB.Command, ByVal type As ADODB.DataTypeEnum, ByVal value As Object)
        cmd.Parameters.Append(cmd.CreateParameter("", type, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(value)), value))
    End Sub

    ''' <summary>
    ''' The title kept in ListedItems, or else the site's title through the shared context; "" when
    ''' neither knows the item.
    ''' </summary>
    Public Shared Function GetItemTitle(ByVal itemId As String) As String
        If itemId = "" Then Return ""
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "Select ItemTitle from ListedItems where ListingItemId=?"
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, itemId.Length, itemId))
        Dim rs As ADODB.Recordset = cmd.Execute()
        Dim title As String = ""
        If Not rs.EOF Then title = DisplayString(rs.Fields("ItemTitle").Value)
        rs.Close()
        If title <> "" Then Return title

        Dim request As New GetItemDetails
        request.Context = cContext.Context
        request.itemid = itemId
        Return request.GetItemInfo().Title
    End Function
End Class
