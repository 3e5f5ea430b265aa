' Builds one search URL whose keyword list holds many misspelled forms of a phrase. The
' MisspellSearch overloads set two instance fields, one for extra filter text and one for the
' optional original phrase, and then call GenSearchOptions. GenSearchOptions runs each word
' through six variant generators, pairs the variants with the phrase's other words, and hands the
' comma-joined list to MakeSearchURL. Each generator returns its variants as one string in which
' every variant is followed by "&", and GenSearchOptions splits on that mark.
Option Explicit On
Imports System.Web
Public Class cMisspelled
    ''' <summary>
    ''' Holds filter parameters that are already percent-encoded, which MakeSearchURL appends to the
    ''' very end of the URL. Only the one-argument MisspellSearch clears it.
    ''' </summary>
    Dim InsertString As String
    ''' <summary>
    ''' Either empty or holds ",phrase+words" pieces that MakeSearchURL tacks onto the variant list,
    ''' so the unchanged phrase is searched as well.
    ''' </summary>
    Dim OriginalString As String

    'This class should contain various unintentional miss-spelling of the search phrase thats passed in.
    'Thus providing a large amount of diffrent search options.
    'the function is passed seach string and returns a search URL to the caller.


    Private Function MakeSearchURL(ByVal Searchstring As String) As String
        'This function takes the search string that is passed and then generates a search URL
        'for the current site.
        Dim tempstr As String
        ' Only the SiteAddress of the site's search info is used, as the base of the URL.
        Dim SearchInfoStruc As [Global].SearchInfoType

        SearchInfoStruc = GetSiteShopString(cContext.Context.Site)

        tempstr = SearchInfoStruc.SiteAddress
        ' HttpUtility.UrlEncode writes a comma as "%2c" and a plus as "%2b", in lowercase, and
        ' both are turned into "+". So "wallet,walet" becomes "wallet+walet". Spaces already
        ' encode as "+".
        Searchstring = HttpUtility.UrlEncode(Searchstring & OriginalString).Replace("%2c", "+").Replace("%2b", "+")

        ' The same list fills both _nkw and _okw. InsertString, already encoded, lands at the end
        ' of the _okw value.
        tempstr &= "/i.html?_nkw=" & Searchstring & "&_in_kw=2&_ex_kw=&_sacat=See-All-Categories&_okw=" & Searchstring & InsertString
        Return tempstr
    End Function

    ''' <summary>
    ''' Clears both fields first, so this overload always searches the variants alone, with no
    ''' filters and no original phrase.
    ''' </summary>
    Public Function MisspellSearch(ByVal SrchString As String) As String
        'This function generates a large list of mispelled search options and returns
        'them to the caller.
        InsertString = ""
        OriginalString = ""
        Return GenSearchOptions(SrchString)
    End Function
    ''' <summary>
    ''' Adds to the fields without clearing them, so calling it twice on one instance repeats the
    ''' filters and the original phrase.
    ''' </summary>
    Public Function MisspellSearch(ByVal SrchString As String, ByVal PaypalOnly As Boolean, ByVal BuyItNowOnly As Boolean, ByVal IncludeOriginal As Boolean) As String
        'This function generates a large list of mispelled search options and returns
        'them to the caller.
        ' %26 and %3D are the percent-encoded "&" and "=".
        If PaypalOnly Then
            InsertString &= "%26pt%3D2"
        End If
        If BuyItNowOnly Then
            InsertString &= "%26ht%3D1%26sascs%3D2"
        End If
        If IncludeOriginal Then
            ' Example: "red wallet" adds ",red+wallet". The leading comma separates it from the
            ' last variant in the list.
            OriginalString &= "," & SrchString.Replace(" ", "+")
        End If
        Return GenSearchOptions(SrchString)
    End Function

    ''' <summary>
    ''' For each word i and every other word j, writes "word_i+variant_of_j," once per variant of j.
    ''' Each entry therefore holds exactly two words, even for longer phrases, and both word orders
    ''' appear. The same block repeats for the six generators in turn: dropped letter, swapped
    ''' neighbours, doubled letter, next key, previous key and vowel swap.
    ''' </summary>
    Private Function GenSearchOptions(ByVal srchstring As String) As String
        Dim SplitString() As String
        Dim TempArray() As String
        Dim ArrayComma() As String
        Dim i, j, k As Integer
        Dim SearchURL As String

        'This function returns a search string with commas between the search options
        'and a '+' instead of keyword spaces.
        'there is NO trailing comma.
        SplitString = Split(srchstring, " ")
        Dim z As Integer
        ' Each generator refills TempArray in turn, one entry per word, lined up with SplitString
        ' by index.
        ReDim TempArray(UBound(SplitString))

        For z = 0 To UBound(SplitString)
            TempArray(z) = DropChars(SplitString(z))
        Next
        Dim tempstring As String
        tempstring = ""

        For i = 0 To UBound(SplitString)
            For j = 0 To UBound(SplitString)
                If i <> j Then
                    ' Each generator's result ends with "&", so Split leaves an empty last
                    ' element. The k loop stops one short of UBound to skip it.
                    ArrayComma = Split(TempArray(j), "&")
                    For k = 0 To UBound(ArrayComma) - 1
                        ' Example for "red bag" with DropChars: "red" paired with "ag&bg&ba&"
                        ' gives "red+ag,red+bg,red+ba,", then "bag" with the variants of "red"
                        ' gives "bag+ed,bag+rd,bag+re,".
                        tempstring = tempstring & SplitString(i) & "+"
                        tempstring = tempstring & ArrayComma(k) & ","
                    Next
                End If
            Next j
        Next i

        ' With a single word the pair loops add nothing, so every "&" becomes "," and the word's
        ' own variants are appended, each with a trailing comma.
        If UBound(SplitString) = 0 Then
            tempstring = tempstring & Replace(TempArray(0), "&", ",")
        End If

        For z = 0 To UBound(SplitString)
            TempArray(z) = SwapChars(SplitString(z))
        Next
        For i = 0 To UBound(SplitString)
            For j = 0 To UBound(SplitString)
                If i <> j Then
                    ArrayComma = Split(TempArray(j), "&")
                    For k = 0 To UBound(ArrayComma) - 1
                        tempstring = tempstring & SplitString(i) & "+"
                        tempstring = tempstring & ArrayComma(k) & ","
                    Next
                End If
            Next j
        Next i

        If UBound(SplitString) = 0 Then
            tempstring = tempstring & Replace(TempArray(0), "&", ",")
        End If

        For z = 0 To UBound(SplitString)
            TempArray(z) = DoubleUpChars(SplitString(z))
        Next
        For i = 0 To UBound(SplitString)
            For j = 0 To UBound(SplitString)
                If i <> j Then
                    ArrayComma = Split(TempArray(j), "&")
                    For k = 0 To UBound(ArrayComma) - 1
                        tempstring = tempstring & SplitString(i) & "+"
                        tempstring = tempstring & ArrayComma(k) & ","
                    Next
                End If
            Next j
        Next i

        If UBound(SplitString) = 0 Then
            tempstring = tempstring & Replace(TempArray(0), "&", ",")
        End If
        '-----------------------------------------------------------------------
        For z = 0 To UBound(SplitString)
            TempArray(z) = ReplaceNextOnKeyboard(SplitString(z))
        Next
        For i = 0 To UBound(SplitString)
            For j = 0 To UBound(SplitString)
                If i <> j Then
                    ArrayComma = Split(TempArray(j), "&")
                    For k = 0 To UBound(ArrayComma) - 1
                        tempstring = tempstring & SplitString(i) & "+"
                        tempstring = tempstring & ArrayComma(k) & ","
                    Next
                End If
            Next j
        Next i

        If UBound(SplitString) = 0 Then
            tempstring = tempstring & Replace(TempArray(0), "&", ",")
        End If

        For z = 0 To UBound(SplitString)
            TempArray(z) = ReplacePreviousOnKeyboard(SplitString(z))
        Next
        For i = 0 To UBound(SplitString)
            For j = 0 To UBound(SplitString)
                If i <> j Then
                    ArrayComma = Split(TempArray(j), "&")
                    For k = 0 To UBound(ArrayComma) - 1
                        tempstring = tempstring & SplitString(i) & "+"
                        tempstring = tempstring & ArrayComma(k) & ","
                    Next
                End If
            Next j
        Next i

        If UBound(SplitString) = 0 Then
            tempstring = tempstring & Replace(TempArray(0), "&", ",")
        End If

        For z = 0 To UBound(SplitString)
            TempArray(z) = ReplaceVowels(SplitString(z))
        Next
        For i = 0 To UBound(SplitString)
            For j = 0 To UBound(SplitString)
                If i <> j Then
                    ArrayComma = Split(TempArray(j), "&")
                    For k = 0 To UBound(ArrayComma) - 1
                        tempstring = tempstring & SplitString(i) & "+"
                        tempstring = tempstring & ArrayComma(k) & ","
                    Next
                End If
            Next j
        Next i

        If UBound(SplitString) = 0 Then
            tempstring = tempstring & Replace(TempArray(0), "&", ",")
        End If


        'Remove the trailing comma
        tempstring = Mid(tempstring, 1, tempstring.Length - 1)


        SearchURL = MakeSearchURL(tempstring)
        Return SearchURL


    End Function
    ''' <summary>
    ''' Unlike the other generators, this one has no check for a letter that repeats next, so "aa"
    ''' yields both "oa" and "ao".
    ''' </summary>
    Private Function ReplaceVowels(ByVal instring As String) As String
        'This takes in a string and replaces an "o" with an "a" and an "a" with an "o", one at a time
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim ArrayNew() As String
        Dim tmpstrng As String

        Dim tempstr As String = ""

        ' Sized for one variant per letter, the most any generator can produce. An empty word
        ' gives an empty array.
        ReDim ArrayNew(instring.Length - 1)
        j = 1
        For k = 1 To instring.Length
            tmpstrng = Mid(instring, k, 1)
            tmpstrng = GetOtherVowel(tmpstrng)
            If tmpstrng <> "" Then
                ArrayNew(j - 1) = instring
                ' Insert at 0-based k puts the new letter just after the 1-based k-th letter, and
                ' Remove(k - 1, 1) then deletes the old one. So "bag" with k = 2 becomes "boag",
                ' then "bog".
                ArrayNew(j - 1) = ArrayNew(j - 1).Insert(k, tmpstrng)
                ArrayNew(j - 1) = ArrayNew(j - 1).Remove(k - 1, 1)
                j += 1
            End If
        Next

        ' j - 1 slots were filled, and this trims the array to them. With no a or o, j stays 1,
        ' the array becomes empty and the result is an empty string.
        ReDim Preserve ArrayNew(j - 2)

        For i = 0 To UBound(ArrayNew)
            tempstr &= ArrayNew(i) & "&"
        Next
        Return tempstr
    End Function

    ''' <summary>
    ''' Returns "" for every letter other than a and o, which ReplaceVowels takes as "no variant
    ''' here".
    ''' </summary>
    Private Function GetOtherVowel(ByVal tempstr As String) As String
        Dim returnval As String
        returnval = ""

        If tempstr = "o" Then
            returnval = "a"
        ElseIf tempstr = "a" Then
            returnval = "o"
        End If

        Return returnval
    End Function

    ''' <summary>
    ''' For each position k whose letter differs from the next, rebuilds the word without letter k
    ''' and inserts that letter back at 0-based k, after its old neighbour, which swaps the pair.
    ''' For example, "bag" gives "abg&amp;bga&amp;". The loop stops at Length - 1 because the last
    ''' letter has no right neighbour.
    ''' </summary>
    Private Function SwapChars(ByVal instring As String) As String

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim ArrayNew() As String
        Dim tmpstrng As String

        Dim tempstr As String = ""

        ReDim ArrayNew(instring.Length - 1)
        j = 1

        For k = 1 To instring.Length - 1

            If Mid(instring, k + 1, 1) <> Mid(instring, k, 1) Then

                For i = 1 To instring.Length
                    If i <> k Then
                        ' The slot starts as Nothing, and & treats Nothing as an empty string, so
                        ' the slot simply fills with the kept letters.
                        ArrayNew(j - 1) &= Mid(instring, i, 1)
                    End If
                Next
                tmpstrng = Mid(instring, k, 1)
                ArrayNew(j - 1) = ArrayNew(j - 1).Insert(k, tmpstrng)
                j += 1

            End If

        Next
        ReDim Preserve ArrayNew(j - 2)


        For i = 0 To UBound(ArrayNew)
            tempstr &= ArrayNew(i) & "&"
        Next
        Return tempstr

    End Function
    ''' <summary>
    ''' Inserting Mid(instring, k, 1) at 0-based index k places the copy right after the original
    ''' letter. A letter equal to the next one is skipped, so "wallet" yields "walllet" only once.
    ''' </summary>
    Private Function DoubleUpChars(ByVal instring As String) As String
        'This function returns a search string with one letter inserted next to itself, one is entered at a time.
        'for example wallet would produce wwallet, waallet,walllet, etc
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim ArrayNew() As String

        Dim tempstr As String = ""

        ReDim ArrayNew(instring.Length - 1)
        j = 1
        For k = 1 To instring.Length
            ' At the last letter, Mid past the end returns "", which never equals a letter, so the
            ' last letter is always processed.
            If Mid(instring, k + 1, 1) <> Mid(instring, k, 1) Then
                ArrayNew(j - 1) = instring.Insert(k, Mid(instring, k, 1))
                j += 1
            End If
        Next
        ReDim Preserve ArrayNew(j - 2)


        For i = 0 To UBound(ArrayNew)
            tempstr &= ArrayNew(i) & "&"
        Next
        Return tempstr
    End Function
    ''' <summary>
    ''' Replaces one letter at a time with its right-hand key, using GetNextOnKeyboard and the same
    ''' Insert and Remove steps as ReplaceVowels. For example, "bag" gives
    ''' "nag&amp;bsg&amp;bah&amp;".
    ''' </summary>
    Private Function ReplaceNextOnKeyboard(ByVal instring As String) As String
        'This takes in a string and replaces the key with the one next to it on the keyboard going forward
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim ArrayNew() As String
        Dim tmpstrng As String

        Dim tempstr As String = ""

        ReDim ArrayNew(instring.Length - 1)
        j = 1
        For k = 1 To instring.Length
            If Mid(instring, k + 1, 1) <> Mid(instring, k, 1) Then
                tmpstrng = Mid(instring, k, 1)
                tmpstrng = GetNextOnKeyboard(tmpstrng)
                ' Keys with no right-hand neighbour in the table, such as p, l and m, and any
                ' non-letter give no variant.
                If tmpstrng <> "" Then
                    ArrayNew(j - 1) = instring
                    ArrayNew(j - 1) = ArrayNew(j - 1).Insert(k, tmpstrng)
                    ArrayNew(j - 1) = ArrayNew(j - 1).Remove(k - 1, 1)
                    j += 1
                End If

            End If
        Next
        ReDim Preserve ArrayNew(j - 2)

        For i = 0 To UBound(ArrayNew)
            tempstr &= ArrayNew(i) & "&"
        Next
        Return tempstr
    End Function

    ''' <summary>
    ''' Mirrors ReplaceNextOnKeyboard with left-hand keys, so q, a and z give nothing. For example,
    ''' "bag" gives "vag&amp;baf&amp;".
    ''' </summary>
    Private Function ReplacePreviousOnKeyboard(ByVal instring As String) As String
        'This takes in a string and replaces the key with the one next to it on the keyboard going backwards
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim ArrayNew() As String
        Dim tmpstrng As String

        Dim tempstr As String = ""

        ReDim ArrayNew(instring.Length - 1)
        j = 1
        For k = 1 To instring.Length
            If Mid(instring, k + 1, 1) <> Mid(instring, k, 1) Then
                tmpstrng = Mid(instring, k, 1)
                tmpstrng = GetPreviousOnKeyboard(tmpstrng)
                If tmpstrng <> "" Then
                    ArrayNew(j - 1) = instring
                    ArrayNew(j - 1) = ArrayNew(j - 1).Insert(k, tmpstrng)
                    ArrayNew(j - 1) = ArrayNew(j - 1).Remove(k - 1, 1)
                    j += 1
                End If
            End If
        Next
        ReDim Preserve ArrayNew(j - 2)


        For i = 0 To UBound(ArrayNew)
            tempstr &= ArrayNew(i) & "&"
        Next
        Return tempstr
    End Function
    ''' <summary>
    ''' Lookup over the three QWERTY letter rows that maps each key to the one on its left. The
    ''' first key of each row maps to "".
    ''' </summary>
    Private Function GetPreviousOnKeyboard(ByVal tempstr As String) As String
        'This routine takes in the character passed from above and returns the one that is 
        'before it on the keyboard.

        Dim returnval As String
        returnval = ""

        If tempstr = "w" Then
            returnval = "q"
        ElseIf tempstr = "e" Then
            returnval = "w"
        ElseIf tempstr = "r" Then
            returnval = "e"
        ElseIf tempstr = "t" Then
            returnval = "r"
        ElseIf tempstr = "y" Then
            returnval = "t"
        ElseIf tempstr = "u" Then
            returnval = "y"
        ElseIf tempstr = "i" Then
            returnval = "u"
        ElseIf tempstr = "o" Then
            returnval = "i"
        ElseIf tempstr = "p" Then
            returnval = "o"
        ElseIf tempstr = "s" Then
            returnval = "a"
        ElseIf tempstr = "d" Then
            returnval = "s"
        ElseIf tempstr = "f" Then
            returnval = "d"
        ElseIf tempstr = "g" Then
            returnval = "f"
        ElseIf tempstr = "h" Then
            returnval = "g"
        ElseIf tempstr = "j" Then
            returnval = "h"
        ElseIf tempstr = "k" Then
            returnval = "j"
        ElseIf tempstr = "l" Then
            returnval = "k"
        ElseIf tempstr = "x" Then
            returnval = "z"
        ElseIf tempstr = "c" Then
            returnval = "x"
        ElseIf tempstr = "v" Then
            returnval = "c"
        ElseIf tempstr = "b" Then
            returnval = "v"
        ElseIf tempstr = "n" Then
            returnval = "b"
        ElseIf tempstr = "m" Then
            returnval = "n"
        End If

        Return returnval

    End Function
    ''' <summary>
    ''' Maps each key to the one on its right. p, l and m, the ends of the rows, return "".
    ''' </summary>
    Private Function GetNextOnKeyboard(ByVal tempstr As String) As String
        'This routine takes in the character passed from above and returns the one that is 
        'after it on the keyboard.

        Dim returnval As String
        returnval = ""

        If tempstr = "q" Then
            returnval = "w"
        ElseIf tempstr = "w" Then
            returnval = "e"
        ElseIf tempstr = "e" Then
            returnval = "r"
        ElseIf tempstr = "r" Then
            returnval = "t"
        ElseIf tempstr = "t" Then
            returnval = "y"
        ElseIf tempstr = "y" Then
            returnval = "u"
        ElseIf tempstr = "u" Then
            returnval = "i"
        ElseIf tempstr = "i" Then
            returnval = "o"
        ElseIf tempstr = "o" Then
            returnval = "p"
        ElseIf tempstr = "a" Then
            returnval = "s"
        ElseIf tempstr = "s" Then
            returnval = "d"
        ElseIf tempstr = "d" Then
            returnval = "f"
        ElseIf tempstr = "f" Then
            returnval = "g"
        ElseIf tempstr = "g" Then
            returnval = "h"
        ElseIf tempstr = "h" Then
            returnval = "j"
        ElseIf tempstr = "j" Then
            returnval = "k"
        ElseIf tempstr = "k" Then
            returnval = "l"
        ElseIf tempstr = "z" Then
            returnval = "x"
        ElseIf tempstr = "x" Then
            returnval = "c"
        ElseIf tempstr = "c" Then
            returnval = "v"
        ElseIf tempstr = "v" Then
            returnval = "b"
        ElseIf tempstr = "b" Then
            returnval = "n"
        ElseIf tempstr = "n" Then
            returnval = "m"
        End If

        Return returnval

    End Function


    ''' <summary>
    ''' For each position k, rebuilds the word with letter k left out. When two neighbouring letters
    ''' match, only the second is dropped, so "wallet" gives
    ''' "allet&amp;wllet&amp;walet&amp;wallt&amp;walle&amp;" with "walet" only once.
    ''' </summary>
    Private Function DropChars(ByVal instring As String) As String

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim ArrayNew() As String

        Dim tempstr As String = ""

        ReDim ArrayNew(instring.Length - 1)
        j = 1

        For k = 1 To instring.Length
            If Mid(instring, k + 1, 1) <> Mid(instring, k, 1) Then

                For i = 1 To instring.Length
                    If i <> k Then
                        ArrayNew(j - 1) &= Mid(instring, i, 1)
                    End If
                Next
                j += 1
            End If
        Next
        ReDim Preserve ArrayNew(j - 2)

        For i = 0 To UBound(ArrayNew)
            tempstr &= ArrayNew(i) & "&"
        Next
        Return tempstr

    End Function

End Class
