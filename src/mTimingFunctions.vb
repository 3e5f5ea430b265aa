''' <summary>
''' Turns end times and ISO 8601 style durations into short remaining-time text such as "2d 3h 15m".
''' The Date-based functions measure from the current UTC time, so InTime must already be UTC.
''' GetTimeDiff and GetTimeDiffSeconds also add OfficialTimeDiff, an offset in seconds. GetTimeDiff
''' formats through MinsToString, while GetTimeDiffSeconds returns raw seconds suited to
''' SecsToString. The two duration parsers strip their input the same way and differ only in
''' building text versus summing minutes.
''' </summary>
Module mTimingFunctions


    Public Function GetTimeDiffNoEbay(ByVal InTime As Date) As String
        Dim GMTTIME As Date
        GMTTIME = Now.ToUniversalTime
        Dim diff As Long
        ' DateDiff with "n" counts minute boundaries crossed, so a time already passed gives a
        ' negative value that MinsToString reports as "Ended".
        diff = DateDiff("n", GMTTIME, InTime)
        Return (MinsToString(diff))

    End Function

    Public Function GetTimeDiff(ByVal InTime As Date) As String
        'ebay has a different time from the local machine, deal with it here
        Dim GMTTIME As Date
        GMTTIME = Now.ToUniversalTime

        Dim diff As Long
        diff = DateDiff("n", GMTTIME, InTime)
        ' OfficialTimeDiff is in seconds, so it is scaled to minutes here. The fractional result
        ' is rounded when stored back into the Long.
        diff = diff + (OfficialTimeDiff / 60)
        Return (MinsToString(diff))

    End Function
    Public Function GetTimeDiffSeconds(ByVal InTime As Date) As Long
        Dim GMTTIME As Date
        GMTTIME = Now.ToUniversalTime

        Dim diff As Long
        diff = DateDiff("s", GMTTIME, InTime)
        diff = diff + (OfficialTimeDiff)
        Return diff

    End Function

    Public Function ConvertTimeStr(ByVal InTime As String) As String


        Dim OutTime As String

        Dim ws As String = InTime
        OutTime = ""
        ' For "P2DT3H15M", removing "T" and then the leading "P" leaves "2D3H15M", which yields
        ' "2d 3h 15m". A seconds part is never read, so "PT30S" gives an empty string.
        ws = Replace(ws, "T", "")
        ws = Mid(ws, 2)
        'now get the days
        If InStr(ws, "D") > 0 Then
            OutTime = Mid(ws, 1, InStr(ws, "D") - 1) & "d "
            ws = Mid(ws, InStr(ws, "D") + 1)
        End If

        If InStr(ws, "H") > 0 Then
            OutTime &= Mid(ws, 1, InStr(ws, "H") - 1) & "h "
            ws = Mid(ws, InStr(ws, "H") + 1)
        End If

        If InStr(ws, "M") > 0 Then
            OutTime &= Mid(ws, 1, InStr(ws, "M") - 1) & "m"
            ws = Mid(ws, InStr(ws, "M") + 1)
        End If
        Return (OutTime)

    End Function

    Public Function ConvertTimeStrToMins(ByVal InTime As String) As Integer


        Dim mins As Integer
        Dim OutTime As String

        Dim ws As String = InTime
        OutTime = ""
        mins = 0
        ws = Replace(ws, "T", "")
        ws = Mid(ws, 2)
        'now get the days
        If InStr(ws, "D") > 0 Then
            OutTime = Mid(ws, 1, InStr(ws, "D") - 1)
            ' Non-numeric pieces are skipped rather than raising an error. For example, "PT1H30M"
            ' sums to 90.
            If IsNumeric(OutTime) Then
                mins += CInt(OutTime) * 24 * 60
            End If
            ws = Mid(ws, InStr(ws, "D") + 1)
        End If

        If InStr(ws, "H") > 0 Then
            OutTime = Mid(ws, 1, InStr(ws, "H") - 1)
            If IsNumeric(OutTime) Then
                mins += CInt(OutTime) * 60
            End If
            ws = Mid(ws, InStr(ws, "H") + 1)
        End If

        If InStr(ws, "M") > 0 Then
            OutTime = Mid(ws, 1, InStr(ws, "M") - 1)
            If IsNumeric(OutTime) Then
                mins += CInt(OutTime)
            End If
            ws = Mid(ws, InStr(ws, "M") + 1)
        End If
        Return (mins)

    End Function

    Public Function MinsToString(ByVal Mins As Long) As String
        Dim OutString As String = ""

        ' 1500 minutes gives "1d " with 60 left, then "1h ", leaving 0, so no minutes part is
        ' appended.
        If Mins \ 1440 > 0 Then
            OutString &= Mins \ 1440 & "d "
            Mins = Mins - ((Mins \ 1440) * 1440)

        End If

        If Mins \ 60 > 0 Then
            OutString &= Mins \ 60 & "h "
            Mins = Mins - ((Mins \ 60) * 60)

        End If

        If Mins > 0 Then
            OutString &= Mins & "m"
        End If

        ' Zero or negative input produces no units and is reported as ended.
        If OutString = "" And Mins <= 0 Then
            OutString = "Ended"
        End If

        If OutString = "" Then OutString = "< 1m"
        Return OutString

    End Function


    Public Function SecsToString(ByVal Secs As Long) As String
        Dim OutString As String = ""
        Dim ShowRemaining As Boolean = False

        If Secs <= 0 Then
            OutString = "Ended"
            Return (OutString)
        End If

        ' Once a larger unit is printed, smaller zero units are still shown: 3600 gives "1h 0m
        ' 0s", while 90061 gives "1d 1h 1m 1s".
        If Secs \ 86400 > 0 Then
            OutString &= Secs \ 86400 & "d "
            Secs = Secs - ((Secs \ 86400) * 1440 * 60)
            ShowRemaining = True
        End If

        If Secs \ 3600 > 0 Then
            OutString &= Secs \ 3600 & "h "
            Secs = Secs - ((Secs \ 3600) * 60 * 60)
            ShowRemaining = True

        ElseIf ShowRemaining Then
            OutString &= "0h "

        End If

        'now the minutes
        If Secs \ 60 > 0 Then
            OutString &= Secs \ 60 & "m "
            Secs = Secs - ((Secs \ 60) * 60)
            ShowRemaining = True

        ElseIf ShowRemaining Then
            OutString &= "0m "

        End If

        If Secs > 0 Then
            OutString &= Secs & "s"

        ElseIf ShowRemaining Then
            OutString &= "0s"

        End If

        Return (OutString)

    End Function

End Module
