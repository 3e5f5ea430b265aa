''' <summary>
''' Copies one row of an ADO item recordset into an item tile control, in two identical forms for
''' the two tile types. Each method reads the item's id, title, prices, bid count, link and end time
''' from named columns and decides whether the tile is a buy-it-now item. It also loads a thumbnail
''' through a local cache folder that is filled on first download. ThumbFileName turns a thumbnail
''' URL into that cache file name.
''' </summary>
Public Class cFillItemView
    Public Sub FillItemDelegate(ByVal RS As ADODB.Recordset, ByRef tile As ctlItemViewDelegate, ByVal i As Integer, Optional ByVal bidding As Boolean = False)
        tile.Name = "ItemView" & i.ToString
        tile.p_ItemId = RS.Fields("Items.ItemId").Value
        tile.p_bidding = bidding
        tile.p_CurrencyId = RS.Fields("CurrencyId").Value
        tile.p_itemTitle = RS.Fields("Title").Value
        tile.p_Shipping = RS.Fields("ShippingCost").Value
        ' Fixed-price listings use the current price as their buy-it-now price; other listings
        ' take the separate BuyItNowPrice column.
        If RS.Fields("ListingType").Value = "FixedPriceItem" Then
            tile.p_BinItem = True
            tile.p_BinPrice = RS.Fields("CurrentPrice").Value
        Else
            tile.p_BinPrice = RS.Fields("BuyItNowPrice").Value
        End If
        tile.p_Price = RS.Fields("CurrentPrice").Value
        tile.p_Bids = RS.Fields("BidCount").Value
        ' The null check has to come first, because comparing a DBNull value with "" would throw.
        ' When the column is null or empty, p_picimage is left as the tile already had it.
        If RS.Fields("ThumbURL").Value IsNot DBNull.Value Then
            If RS.Fields("ThumbURL").Value <> "" Then
                ' The cache key is the last path segment of the URL, so two URLs that end in the
                ' same file name share one cached file.
                Dim fname As String = [Global].ImagePath & "\Thumbs\" & ThumbFileName(RS.Fields("ThumbURL").Value)
                If IO.File.Exists(fname) Then
                    Try
                        tile.p_picimage = New Bitmap(fname)
                    Catch ex As Exception
                        tile.p_picimage = My.Resources.iconPic_20x20
                    End Try
                Else
                    ' On a cache miss the image is downloaded and then saved, so later fills read
                    ' it from disk. If the download or the save fails, the tile gets the small
                    ' placeholder icon instead.
                    Try
                        Dim t As String = RS.Fields("ThumbURL").Value
                        tile.p_picimage = [Global].ImageDownload(t)
                        tile.p_picimage.Save(fname)
                    Catch ex As Exception
                        tile.p_picimage = My.Resources.iconPic_20x20
                    End Try
                End If
            End If
        End If
        tile.p_viewitemURL = RS.Fields("ItemURL").Value
        ' An auction with no bids whose buy-it-now price equals the current price is also shown as
        ' buy-it-now. For example, BuyItNowPrice 10, CurrentPrice 10 and BidCount 0 set the flag.
        ' This code only ever sets p_BinItem to True.
        If tile.p_Bids = 0 And tile.p_BinPrice = tile.p_Price Then
            tile.p_BinItem = True
        End If
        tile.p_EndTime = RS.Fields("EndTime").Value
        tile.p_ShadowColor = Color.AliceBlue
    End Sub
    ''' <summary>
    ''' Same steps as FillItemDelegate, applied to the ctlItemView tile type.
    ''' </summary>
    Public Sub FillItem(ByVal RS As ADODB.Recordset, ByRef tile As ctlItemView, ByVal i As Integer, Optional ByVal bidding As Boolean = False)
        tile.Name = "ItemView" & i.ToString
        tile.p_ItemId = RS.Fields("Items.ItemId").Value
        tile.p_bidding = bidding
        tile.p_CurrencyId = RS.Fields("CurrencyId").Value
        tile.p_itemTitle = RS.Fields("Title").Value
        tile.p_Shipping = RS.Fields("ShippingCost").Value
        If RS.Fields("ListingType").Value = "FixedPriceItem" Then
            tile.p_BinItem = True
            tile.p_BinPrice = RS.Fields("CurrentPrice").Value
        Else
            tile.p_BinPrice = RS.Fields("BuyItNowPrice").Value
        End If
        tile.p_Price = RS.Fields("CurrentPrice").Value
        tile.p_Bids = RS.Fields("BidCount").Value
        If RS.Fields("ThumbURL").Value IsNot DBNull.Value Then
            If RS.Fields("ThumbURL").Value <> "" Then
                Dim fname As String = [Global].ImagePath & "\Thumbs\" & ThumbFileName(RS.Fields("ThumbURL").Value)
                If IO.File.Exists(fname) Then
                    Try
                        tile.p_picimage = New Bitmap(fname)
                    Catch ex As Exception
                        tile.p_picimage = My.Resources.iconPic_20x20
                    End Try
                Else
                    Try
                        Dim t As String = RS.Fields("ThumbURL").Value
                        tile.p_picimage = [Global].ImageDownload(t)
                        tile.p_picimage.Save(fname)
                    Catch ex As Exception
                        tile.p_picimage = My.Resources.iconPic_20x20
                    End Try
                End If
            End If
        End If
        tile.p_viewitemURL = RS.Fields("ItemURL").Value
        If tile.p_Bids = 0 And tile.p_BinPrice = tile.p_Price Then
            tile.p_BinItem = True
        End If
        tile.p_EndTime = RS.Fields("EndTime").Value
        tile.p_ShadowColor = Color.AliceBlue
    End Sub
    Private Function ThumbFileName(ByVal url As String) As String
        ' InStrRev gives the 1-based position of the last separator, and Mid starts one character
        ' after it. For example, "a/b/pic.jpg" gives "pic.jpg". With no separator, Math.Max yields
        ' 0 and the whole string is returned.
        Return Mid(url, Math.Max(InStrRev(url, "/"), InStrRev(url, "\")) + 1)
    End Function
End Class
