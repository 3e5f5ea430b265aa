''' <summary>
''' Shared converters between internal and external string forms. Durations map "Days_N" to "N" and
''' back, with "GTC" standing for zero, while listing types map "Chinese" and "FixedPriceItem" to
''' "Auction" and "Fixed Price" and back, giving an empty string for anything else.
''' </summary>
Public Class ListItem


    ''' <summary>
    ''' Takes the text after the first underscore: "Days_7" gives "7", while "GTC" or a non-numeric
    ''' suffix gives "0".
    ''' </summary>
    Public Shared Function ConvertDurationTypeToExternal(ByVal DurVal As String) As String
        Dim gDurVal As String = ""

        If InStr(DurVal, "_") > 0 Then
            gDurVal = Mid(DurVal, InStr(DurVal, "_") + 1)
            If IsNumeric(gDurVal) Then
                Return gDurVal
            Else
                Return "0"
            End If
        Else
            Return "0"
        End If

    End Function
    Public Shared Function ConvertDurationTypeToInternal(ByVal DurVal As String) As String

        ' CDbl throws on non-numeric text; zero or negative values give "GTC", so "0" round-trips
        ' to "GTC".
        If CDbl(DurVal) > 0 Then
            Return "Days_" & DurVal
        Else
            Return "GTC"

        End If

    End Function
    Public Shared Function ConvertListingTypeToExternal(ByVal listtype As String) As String
        If listtype = "Chinese" Then
            Return "Auction"
        ElseIf listtype = "FixedPriceItem" Then
            Return "Fixed Price"
        Else
            Return ""
        End If
    End Function
    Public Shared Function ConvertListingTypeToInternal(ByVal listtype As String) As String
        If listtype = "Auction" Then
            Return "Chinese"
        ElseIf listtype = "Fixed Price" Then
            Return "FixedPriceItem"
        Else
            Return ""
        End If
    End Function

End Class
