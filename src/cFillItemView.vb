Public Class cFillItemView
    ''' <summary>
    ''' Fills a tile from the recordset's current row. The name comes from i, so i must be unique
    ''' among tiles on the same form.
    ''' </summary>
    Public Sub FillItemDelegate(ByVal RS As ADODB.Recordset, ByRef testctl As ctlItemViewDelegate, ByVal i As Integer, Optional ByVal bidding As Boolean = False)
        testctl.Name = "ItemView" & i.ToString
        testctl.p_ItemId = RS.Fields("Items.ItemId").Value
        testctl.p_bidding = bidding
        testctl.p_CurrencyId = RS.Fields("CurrencyId").Value
        testctl.p_itemTitle = RS.Fields("Title").Value
        testctl.p_Shipping = RS.Fields("ShippingCost").Value
        ' For fixed-price listings the current price is the Buy It Now price; other types read the
        ' separate BuyItNowPrice column.
        If RS.Fields("ListingType").Value = "FixedPriceItem" Then
            testctl.p_BinItem = True
            testctl.p_BinPrice = RS.Fields("CurrentPrice").Value
        Else
            testctl.p_BinPrice = RS.Fields("BuyItNowPrice").Value
        End If
        testctl.p_Price = RS.Fields("CurrentPrice").Value
        testctl.p_Bids = RS.Fields("BidCount").Value
        ' A null or empty ThumbURL leaves the picture unset.
        If RS.Fields("ThumbURL").Value IsNot DBNull.Value Then
            If RS.Fields("ThumbURL").Value <> "" Then
                ' The cache file name is the URL's last segment, so two URLs ending in the same
                ' name share one cached file.
                Dim fname As String = [Global].ImagePath & "\Thumbs\" & ThumbFileName(RS.Fields("ThumbURL").Value)
                ' A cached copy is reused and the download runs only when the file is missing. Any
                ' read or download failure shows the placeholder icon.
                If IO.File.Exists(fname) Then
                    Try
                        testctl.p_picimage = New Bitmap(fname)
                    Catch ex As Exception
                        testctl.p_picimage = My.Resources.iconPic_20x20
                    End Try
                Else
                    Try
                        Dim t As String = RS.Fields("ThumbURL").Value
                        testctl.p_picimage = [Global].ImageDownload(t)
                        ' This saves the download so later fills read from disk. If the save
                        ' throws, the downloaded image is replaced by the icon as well.
                        testctl.p_picimage.Save(fname)
                    Catch ex As Exception
                        testctl.p_picimage = My.Resources.iconPic_20x20
                    End Try
                End If
            End If
        End If
        testctl.p_viewitemURL = RS.Fields("ItemURL").Value
        ' With no bids and a Buy It Now price equal to the current price, an auction tile is also
        ' shown as Buy It Now.
        If testctl.p_Bids = 0 And testctl.p_BinPrice = testctl.p_Price Then
            testctl.p_BinItem = True
        End If
        testctl.p_EndTime = RS.Fields("EndTime").Value
        testctl.p_ShadowColor = Color.AliceBlue
    End Sub
    ''' <summary>
    ''' This does the same as FillItemDelegate for the ctlItemView tile, so changes here must be
    ''' kept in step with it.
    ''' </summary>
    Public Sub FillItem(ByVal RS As ADODB.Recordset, ByRef testctl As ctlItemView, ByVal i As Integer, Optional ByVal bidding As Boolean = False)
        testctl.Name = "ItemView" & i.ToString
        testctl.p_ItemId = RS.Fields("Items.ItemId").Value
        testctl.p_bidding = bidding
        testctl.p_CurrencyId = RS.Fields("CurrencyId").Value
        testctl.p_itemTitle = RS.Fields("Title").Value
        testctl.p_Shipping = RS.Fields("ShippingCost").Value
        If RS.Fields("ListingType").Value = "FixedPriceItem" Then
            testctl.p_BinItem = True
            testctl.p_BinPrice = RS.Fields("CurrentPrice").Value
        Else
            testctl.p_BinPrice = RS.Fields("BuyItNowPrice").Value
        End If
        testctl.p_Price = RS.Fields("CurrentPrice").Value
        testctl.p_Bids = RS.Fields("BidCount").Value
        If RS.Fields("ThumbURL").Value IsNot DBNull.Value Then
            If RS.Fields("ThumbURL").Value <> "" Then
                Dim fname As String = [Global].ImagePath & "\Thumbs\" & ThumbFileName(RS.Fields("ThumbURL").Value)
                If IO.File.Exists(fname) Then
                    Try
                        testctl.p_picimage = New Bitmap(fname)
                    Catch ex As Exception
                        testctl.p_picimage = My.Resources.iconPic_20x20
                    End Try
                Else
                    Try
                        Dim t As String = RS.Fields("ThumbURL").Value
                        testctl.p_picimage = [Global].ImageDownload(t)
                        testctl.p_picimage.Save(fname)
                    Catch ex As Exception
                        testctl.p_picimage = My.Resources.iconPic_20x20
                    End Try
                End If
            End If
        End If
        testctl.p_viewitemURL = RS.Fields("ItemURL").Value
        If testctl.p_Bids = 0 And testctl.p_BinPrice = testctl.p_Price Then
            testctl.p_BinItem = True
        End If
        testctl.p_EndTime = RS.Fields("EndTime").Value
        testctl.p_ShadowColor = Color.AliceBlue
    End Sub
    Private Function ThumbFileName(ByVal url As String) As String
        ' This keeps the text after the later of the last "/" or "\". For "a/b\c.jpg" that
        ' position is 4, giving "c.jpg". With no separator the whole string is returned.
        Return Mid(url, Math.Max(InStrRev(url, "/"), InStrRev(url, "\")) + 1)
    End Function
End Class
