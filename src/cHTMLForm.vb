''' <summary>
''' Reads and fills simple HTML forms
''' </summary>
''' <remarks>Useful for filling out simple webforms</remarks>
Public Class cHTMLForm
    ''' <summary>
    ''' All three collections are keyed by field name and filled in the same order, so index i
    ''' refers to the same field in each.
    ''' </summary>
    Private FormSource As String        ' Outerhtml from the formstart until the formend
    Private Fields As New Collection    ' Fieldnames
    Private Types As New Collection     ' Types of the Fields
    Private Values As New Collection    ' Fieldvalues

#Region " Private Functions "

    ''' <summary>
    ''' Add a new Field to the Collection
    ''' </summary>
    ''' <param name="FieldName">Name of the Field</param>
    ''' <param name="FieldType">Type of the Field</param>
    ''' <param name="FieldValue">Value of the Field</param>
    Private Sub AddField(ByVal FieldName As String, ByVal FieldType As String, ByVal FieldValue As String)
        ' The field name is also the key, so a second input with the same name is skipped
        ' and the first one is kept.
        If FieldName IsNot Nothing AndAlso Fields.Contains(FieldName) Then Exit Sub
        Fields.Add(FieldName, FieldName)
        Types.Add(FieldType, FieldName)

        Values.Add(HtmlZeichenconvert(FieldValue), FieldName)
    End Sub

    ''' <summary>
    ''' extract a Form from html
    ''' </summary>
    ''' <param name="str">html-String</param>
    ''' <param name="FormName">Formname</param>
    ''' <returns>form-html</returns>
    Private Function GetHtmlForm(ByVal str As String, ByVal FormName As String) As String
        Dim StartPos As Long
        Dim EndPos As Long

        Dim ContainPos As Long
        StartPos = 0
        ContainPos = InStr(StartPos + 1, str, "<form ", CompareMethod.Text)
        Do While ContainPos > 0
            EndPos = InStr(ContainPos, str, "</form>", CompareMethod.Text)
            ' For an unclosed form, a large end position lets the name search run to the end of
            ' the text.
            If EndPos = 0 Then EndPos = 2000000
            StartPos = InStr(ContainPos, str, "name=""" + FormName + """", CompareMethod.Text)
            ' A name found only in a later form lies past EndPos, so it is ignored and the scan
            ' moves on.
            If StartPos > ContainPos And StartPos < EndPos Then
                Return Mid(str, ContainPos, EndPos - ContainPos + 7)
            End If
            StartPos = EndPos
            ContainPos = InStr(StartPos + 1, str, "<form ", CompareMethod.Text)
        Loop
    End Function

    ''' <summary>
    ''' Extrahiert einen Attributwert aus einem Html-Tag
    ''' </summary>
    ''' <param name="str">html-String</param>
    ''' <param name="such1">Attributname</param>
    ''' <param name="such2">Schlüssel für Name-Value (siehe HTML)</param>
    ''' <param name="such3">Abschlusszeichen, normal Anführungszeichen</param>
    ''' <returns>Attributwert</returns>
    ''' <remarks>aus einem HTML-Tag lassen sich mit dieser sehr einfachen und schnellen Funktion Attributwerte extrahieren</remarks>
    Private Function GetHtmlValue(ByVal str As String, ByVal such1 As String, ByVal such2 As String, ByVal such3 As String)
        Dim Pos1 As Long
        Dim Pos2 As Integer
        Dim Pos3 As Long

        ' A tag containing type="submit" reports its name as "submit" whatever its real name is.
        If InStr(str, "type=""submit", CompareMethod.Binary) > 0 Then
            If such1 = "name=""" Then
                Return "submit"
            End If
        End If

        Pos1 = InStr(1, str, such1, CompareMethod.Text)

        If Pos1 > 0 Then
            Pos1 = Pos1 + Len(such1)

            If such2 <> "" Then
                Pos1 = InStr(Pos1, str, such2, CompareMethod.Text)
                If Pos1 > 0 Then Pos1 = Pos1 + Len(such2)
            End If

            If Pos1 > 0 Then
                Pos2 = CInt(Pos1)
                Pos3 = InStr(Pos2, str, such3, CompareMethod.Binary)

                If Pos3 > Pos2 Then
                    Return Mid(str, Pos2, Pos3 - Pos2)
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Extrahiert die Formularfelder, Schaltflächen etc aus dem FormSource
    ''' </summary>
    ''' <remarks>
    ''' Es werden keine Select..Options-Felder ausgelesen.
    ''' Ausserdem  gehen Checkboxen immer ins Formular ein, auch wenn sie nicht gecheckt sind.
    ''' </remarks>
    Private Sub ReadFields()
        Dim StartPos As Long
        Dim EndPos As Long
        Dim ContainPos As Long
        Dim InputSource As String

        StartPos = 0
        ContainPos = InStr(StartPos + 1, FormSource, "<input", CompareMethod.Text)

        Do While ContainPos > 0
            InputSource = ""
            Dim DummyPos As Integer = CInt(ContainPos)
            EndPos = InStr(DummyPos, FormSource, """>", CompareMethod.Binary)

            If EndPos > DummyPos Then
                ' The +2 keeps """>" inside the tag text, so the closing quote of the last
                ' attribute is still found.
                InputSource = Mid(FormSource, DummyPos, EndPos + 2 - DummyPos)
            End If

            AddField(GetHtmlValue(InputSource, "name=""", "", """"), GetHtmlValue(InputSource, "type=""", "", """"), GetHtmlValue(InputSource, "value=""", "", """"))
            ContainPos = InStr(ContainPos + 1, FormSource, "<input", CompareMethod.Text)
        Loop
    End Sub

#End Region

#Region " @Public component, set and read values "

    ''' <summary>
    ''' clear Formdatas
    ''' </summary>
    ''' <remarks>cleared die Daten</remarks>
    Public Sub Clear()
        ' Always removes index 1, because the collections shift down after each removal. The count
        ' is taken once, when the loop starts.
        For i As Long = 1 To Fields.Count
            Fields.Remove(1)
            Values.Remove(1)
            Types.Remove(1)
        Next
        FormSource = ""
    End Sub

    ''' <summary>
    ''' sets the Fieldvalue
    ''' </summary>
    ''' <param name="Name">Fieldname</param>
    ''' <param name="Value">Fieldvalue</param>
    ''' <remarks>sets the value for the field corresponding to the name and defined type of the field</remarks>
    Public Sub PutField(ByVal Name As String, ByVal Value As String)
        ' Names compare without regard to case. Only the first match is set, and unknown names are
        ' ignored.
        For i As Long = 1 To Fields.Count
            If LCase(Fields.Item(i)) = LCase(Name) Then
                Values.Remove(Fields.Item(i))
                ' Re-inserting at position i keeps Values in step with Fields. When the field was
                ' last, there is no position i any more, so the value is appended.
                If i > Values.Count Then
                    Values.Add(Value, Fields.Item(i))
                Else
                    Values.Add(Value, Fields.Item(i), i)
                End If
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' returns the fieldvalue
    ''' </summary>
    ''' <param name="Name">Fieldname</param>
    ''' <returns>value of the field</returns>
    ''' <remarks>returns the value of the field corresponding to the name</remarks>
    Public Function GetField(ByVal Name As String) As String
        ' Returns Nothing for an unknown name.
        For i As Long = 1 To Fields.Count
            If LCase(Fields.Item(i)) = LCase(Name) Then
                Return Values(Fields.Item(i))
            End If
        Next
    End Function

    ''' <summary>
    ''' returns the Fieldtype
    ''' </summary>
    ''' <param name="Name">Fieldname</param>
    ''' <returns>type of the field</returns>
    ''' <remarks>returns the type of the field corresponding to the name</remarks>
    Public Function GetFieldType(ByVal Name As String) As String
        For i As Long = 1 To Fields.Count
            If LCase(Fields.Item(i)) = LCase(Name) Then
                Return Types.Item(Fields.Item(i))
            End If
        Next
    End Function


    ''' <summary>
    ''' extract form
    ''' </summary>
    ''' <param name="HtmlCode">html-Code</param>
    ''' <param name="FormName">Formname</param>
    ''' <remarks>extracts the html-Source of defined form from the given html-Code and reads the aftercoming fields</remarks>
    Public Sub ReadForm(ByVal HtmlCode As String, ByVal FormName As String)
        FormSource = GetHtmlForm(HtmlCode, FormName)
        ReadFields()
    End Sub

    ''' <summary>
    ''' returns the field-string filled for submit
    ''' </summary>
    ''' <returns>filled field-String</returns>
    ''' <remarks>returns the formfields with values</remarks>
    Public Function GetFields() As String
        Dim i As Long
        Dim Result As String

        For i = 1 To Fields.Count
            If LCase(Types.Item(Fields.Item(i))) <> "submit" Then
                Result = Result & Fields.Item(i) & "=" & URLEncode(CStr(Values.Item(Fields.Item(i)))) & "&"
            End If
        Next i

        If Len(Result) > 0 Then Result = Left(Result, Len(Result) - 1)

        Return Result
    End Function

    ''' <summary>
    ''' Get the recieving Script
    ''' </summary>
    ''' <returns>url of recieving script</returns>
    ''' <remarks>returns the value of the action-attribute</remarks>
    Public Function GetAction() As String
        Dim Dummy As String = GetHtmlValue(FormSource, "action=""", "", """")
        ' The query string is cut off, so "post.php?x=1" gives "post.php".
        If Dummy Like "*[?]*" Then Dummy = Left(Dummy, InStr(1, Dummy, "?", CompareMethod.Binary) - 1)
        Return Dummy
    End Function

#End Region

#Region " @Public component, functions "

    ''' <summary>
    ''' Formhandle exists?
    ''' </summary>
    ''' <returns>true if form exists</returns>
    Public Function FormFound() As Boolean
        ' FormSource is Nothing when no form matched. VB's = treats Nothing as "", so this returns
        ' False then.
        Return Not FormSource = ""
    End Function

#End Region

End Class
