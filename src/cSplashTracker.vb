''' <summary>
''' Turns page-tracking records from a web service into database rows, and parses referrer URLs and
''' item titles into readable labels. DownloadStats fetches the current user's records.
''' DownloadStatsIntoDB then writes each record with the cDatabase sequence UpdateInit, UpdateAdd
''' per column and UpdateOrCreateWrite, pulling an item id from the title or URL on the way. The
''' shared helpers cut strings with InStr and Mid, and ExtractSection is reused to read the satitle
''' query value.
''' </summary>
Public Class cSplashTracker
    Shared Function GetItemId(ByVal title As String) As String

        ' Keeps the text after the last "(", drops everything up to the first space, then keeps
        ' what precedes the next space, so "Lamp (Item 123 end time)" gives "123"; a title without
        ' "(" or spaces comes back unchanged.
        Dim str As String = title

        If InStr(str, "(") > 0 Then
            str = Mid(str, InStrRev(str, "(") + 1)
        End If
        If InStr(str, " ") > 0 Then
            str = Mid(str, InStr(str, " ") + 1)
        End If
        If InStr(str, " ") > 0 Then
            str = Mid(str, 1, InStr(str, " ") - 1)
        End If
        Return str

    End Function
    Shared Function ExtractSection(ByVal mainstr As String, ByVal srcstr As String) As String

        ' Returns the value of the first srcstr= pair up to the next "&" or the end; for
        ' "a=1&satitle=red+shoe&b=2" and "satitle" it gives "red+shoe", and an absent key gives an
        ' empty string.
        If InStr(mainstr, srcstr & "=") = 0 Then Return ""
        Dim str As String = mainstr
        str = Mid(str, InStr(mainstr, srcstr & "="))
        str = Mid(str, InStr(str, "=") + 1)
        If InStr(str, "&") > 0 Then
            str = Mid(str, 1, InStr(str, "&") - 1)
        End If
        Return str

    End Function
    Shared Function GetSearchTerms(ByVal ref As String) As String
        Dim str As String = ref
        Try
            ' The terms are the text from the "/" after the marker up to the first "_", with
            ' dashes turned into spaces, so a tail of ".com/red-shoe_W0" yields "red shoe";
            ' referrers containing search.dll go to the query-string branch instead.
            If InStr(str, "search.ebay") > 0 And InStr(str, "search.dll") = 0 Then
                str = Mid(str, InStr(str, "search.ebay") + "search.ebay".Length)
                str = Mid(str, InStr(str, "/") + 1)
                If InStr(str, "_") > 0 Then
                    str = Mid(str, 1, InStr(str, "_") - 1)
                End If
                Return Replace(str, "-", " ")
            ElseIf InStr(str, "search-completed.ebay") > 0 Then
                str = Mid(str, InStr(str, "search-completed.ebay") + "search-completed.ebay".Length)
                str = Mid(str, InStr(str, "/") + 1)
                If InStr(str, "_") > 0 Then
                    str = Mid(str, 1, InStr(str, "_") - 1)
                End If
                Return Replace(str, "-", " ")
            Else
                ' When satitle is empty, a referrer containing "category" is labelled "Category
                ' Search"; otherwise the empty string is returned.
                str = ExtractSection(ref, "satitle")
                If str = "" Then 'Category Search
                    If InStr(ref, "category") > 0 Then
                        Return "Category Search"
                    End If
                End If
            End If

        Catch ex As Exception
            str = ref
        End Try
        Return str
    End Function
    Shared Function ExtractCat(ByVal ref As String, ByVal srchbit As String) As String
        Dim str As String = ref
        ' A value counts only when "Z" directly follows srchbit and a later "QQ" closes it, so
        ' "categoryZ1234QQx" with "category" yields "1234"; every other case yields an empty
        ' string.
        If InStr(str, srchbit) > 0 Then
            str = Mid(str, InStr(str, srchbit) + srchbit.Length)
            If InStr(str, "Z") = 1 Then
                str = Mid(str, 2)
                If InStr(str, "QQ") > 0 Then
                    str = Mid(str, 1, InStr(str, "QQ") - 1)
                    Return str
                End If
            End If
        End If
        Return ""
    End Function
    Shared Function GetReferrer(ByVal ref As String) As String
        Dim str As String = ref
        ' Tests run in this order and the first match wins, so a referrer containing the current
        ' user's name is reported as a seller search even if it also contains "category".
        If InStr(str, CurrentUserName) > 0 Then
            Return "Search by Seller"
        ElseIf InStr(str, "track") > 0 Then
            Return "Add to Watch List"
        ElseIf InStr(str, "stores") > 0 Then
            Return "Browing your eBay Store"
        ElseIf InStr(str, "category") > 0 Then
            Return "Category Browse - " & ExtractCat(str, "category")
        ElseIf InStr(str, "search.ebay") > 0 Then
            Return "eBay Search"
        ElseIf InStr(str, "MyeBay") > 0 Then
            Return "My eBay"
        ElseIf InStr(str, "search-completed") > 0 Then
            Return "Search Completed"
        ElseIf str = "" Then
            Return ""
        ElseIf InStr(str, "listings.ebay") > 0 Then
            Return "Search Listings"
        ElseIf InStr(str, "search-desc") > 0 Then
            Return "Search Description"
        Else
            str = ExtractSection(ref, "satitle")
        End If
        Return str
    End Function
    Shared Function GetSortTerms(ByVal ref As String) As String
        Dim str As String = ref
        Dim sSortTerm As String = "Ending First"
        Return sSortTerm
    End Function
    Public Function DownloadStats() As DalriRa.DalriRaWS.SplashTrackerType()
        Dim ws As New DalriRaWS.Service1
        ' Timeout is in milliseconds, so the call gives up after 30 seconds; any exception is
        ' swallowed and the function returns Nothing.
        ws.Timeout = 30000

        Try

            Return ws.GetSplashTrackerStats(CurrentUserName)
        Catch exp As Exception

        End Try

    End Function
    Public Function DownloadStatsIntoDB() As Integer
        Dim ss As DalriRaWS.SplashTrackerType() = DownloadStats()
        If ss Is Nothing Then Return 0
        Dim db As New cDatabase
        For index As Integer = 0 To UBound(ss) - 1
            db.UpdateInit()
            db.UpdateAdd("ID", ss(index).Id)
            db.UpdateAdd("UserId", CurrentUserID)
            db.UpdateAdd("ReferringURL", ss(index).ReferringURL)
            db.UpdateAdd("ItemTitle", ss(index).ItemTitle)
            ' For a title like "Lamp (item 123456 end time ...)", the +1 skips the space after
            ' "(item" and the -2 drops the space before "end time", leaving "123456".
            If InStr(ss(index).ItemTitle, "(item") > 0 Then
                If InStr(ss(index).ItemTitle, "end time") > 0 Then
                    Dim itemid As String = Mid(ss(index).ItemTitle, InStr(ss(index).ItemTitle, "(item") + "(item".Length + 1)
                    itemid = Mid(itemid, 1, InStr(itemid, "end time") - 2)
                    db.UpdateAdd("ItemId", itemid)
                End If
            Else
                ' Otherwise the id comes from the URL, either as the item= value up to "&" or as
                ' the text after "QitemZ" up to the next "Q"; when neither is present no ItemId
                ' column is set.
                If InStr(ss(index).URL, "item=") > 0 Then
                    Dim itemid As String = Mid(ss(index).URL, InStr(ss(index).URL, "item=") + "item=".Length)
                    If InStr(itemid, "&") > 0 Then itemid = Mid(itemid, 1, InStr(itemid, "&") - 1)
                    db.UpdateAdd("ItemId", itemid)
                ElseIf InStr(ss(index).URL, "QitemZ") > 0 Then
                    Dim itemid As String = Mid(ss(index).URL, InStr(ss(index).URL, "QitemZ") + "QitemZ".Length)
                    If InStr(itemid, "Q") > 0 Then itemid = Mid(itemid, 1, InStr(itemid, "Q") - 1)
                    db.UpdateAdd("ItemId", itemid)
                End If
            End If
            db.UpdateAdd("URL", ss(index).URL)
            ' Both times are converted to UTC before being stored as text.
            db.UpdateAdd("LogTime", ss(index).LogTime.ToUniversalTime.ToString)
            db.UpdateAdd("IPAddress", ss(index).IPAddress)
            db.UpdateAdd("ExitTime", ss(index).ExitTime.ToUniversalTime.ToString)
            Dim i As Integer = db.UpdateOrCreateWrite("SplashTrackerStats", "ID=" & ss(index).Id.ToString).RecordsAffected
        Next
        Return UBound(ss)
    End Function
End Class
