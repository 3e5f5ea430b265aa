Imports ADODB, System.Xml, System.IO, Ionic.Zip


Public Class cDatabase

    ''' <summary>
    ''' t_integer, t_single, t_double and t_long all share the value 0, so GetVal cannot tell them
    ''' apart and treats each of them as the integer case; t_string is the only distinct value.
    ''' </summary>
    Enum OutputType
        t_string = 1
        t_integer = 0
        t_single = 0
        t_double = 0
        t_long = 0
    End Enum

    ''' <summary>
    ''' KeyName and KeyValue are parallel 1-based collections filled by UpdateAdd. Entry x of
    ''' KeyName is the column for entry x of KeyValue, which already holds the value as SQL literal
    ''' text. They stay Nothing until UpdateInit runs.
    ''' </summary>
    Private KeyName As Collection
    Private KeyValue As Collection


    ''' <summary>
    ''' Opens a static cursor over one column and steps to the last row the query returns. There is
    ''' no ORDER BY, so "last" is whatever order the provider yields. An empty table gives Nothing.
    ''' </summary>
    Public Shared Function GetLastEntry(ByVal TName As String, ByVal KeyName As String) As Object

        Dim rs As New Recordset, retval As Object, strsql As String

        retval = Nothing
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        strsql = "Select " & KeyName & " from " & TName
        rs.Open(strsql)

        If Not rs.EOF Then
            rs.MoveLast()
            retval = rs.Fields(KeyName).Value
        End If
        rs.Close()

        Return (retval)

    End Function

    ''' <summary>
    ''' Returns the recordset still open on a static cursor, so the caller is responsible for
    ''' reading and closing it.
    ''' </summary>
    Public Shared Function GetRecordSet(ByVal strSQL As String) As Recordset

        Dim val As Object = Nothing

        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open(strSQL)

        Return rs

    End Function


    ''' <summary>
    ''' Reads the first column of the first row. An empty result gives Nothing, while a DBNull field
    ''' is returned as DBNull.
    ''' </summary>
    Public Shared Function GetScalar(ByVal strSQL As String) As Object

        Dim value As Object = Nothing

        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open(strSQL)

        If rs.EOF = False Then
            value = rs.Fields(0).Value
        End If

        rs.Close()

        Return value

    End Function

    ''' <summary>
    ''' Maps DBNull to 0 for the integer-valued outputs and to "" for t_string; any other value is
    ''' returned unchanged. If DBNull arrives with an Output value outside the enum, no branch
    ''' returns and the result is Nothing.
    ''' </summary>
    Public Shared Function GetVal(ByVal inVal As Object, ByVal Output As OutputType) As Object

        If inVal Is DBNull.Value Then
            If Output = OutputType.t_integer Then
                Return 0
            ElseIf Output = OutputType.t_string Then
                Return ""
            End If
        Else
            Return inVal
        End If

    End Function


    ''' <summary>
    ''' Must run before UpdateAdd, CheckExists or any write method, since those use KeyName and
    ''' KeyValue directly. Calling it again discards all pairs added so far, which starts a new
    ''' statement.
    ''' </summary>
    Public Sub UpdateInit()

        KeyName = New Collection
        KeyValue = New Collection

    End Sub

    ''' <summary>
    ''' Uses the pending pairs as an AND-joined filter. For example, pairs (ID, 5) and (Code,
    ''' "it's") produce "WHERE [ID]=5 AND [Code]='it''s'". The result is the kname field of the
    ''' first matching row as text, or "" when no row matches.
    ''' </summary>
    Public Function CheckExists(ByVal TName As String, ByVal kname As String) As String

        Dim strSQL As String, strVal As String, x As Integer

        strSQL = ""
        strVal = ""
        strSQL = "Select " & kname & " from " & TName & " WHERE "
        ' The values are inserted without further quoting because UpdateAdd already stored them as
        ' literals.
        For x = 1 To KeyName.Count
            strSQL += "[" & KeyName(x) & "]=" & KeyValue(x)
            If x < KeyName.Count Then
                strSQL += " AND "
            End If
        Next x

        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open(strSQL)


        If Not rs.EOF Then
            strVal = rs.Fields(kname).Value.ToString
        End If

        rs.Close()
        Return strVal

    End Function

    ''' <summary>
    ''' Converts the value to SQL literal text once, so CheckExists and every write method can
    ''' splice it straight into a statement.
    ''' </summary>
    Public Sub UpdateAdd(ByVal KName As String, ByVal KValue As Object)

        ' A Nothing value is dropped silently, so that column is left out of the statement
        ' entirely.
        If KValue Is Nothing Then
            Exit Sub
        End If


        Select Case Type.GetTypeCode(KValue.GetType())
            Case TypeCode.String
                ' An empty string becomes the literal ''. Otherwise single quotes are doubled and
                ' the result is wrapped, so abc'd becomes 'abc''d'.
                If KValue = "" Then
                    KValue = "''"
                Else
                    KValue = Replace(KValue, "'", "''")
                    KValue = "'" & KValue & "'"
                End If
            ' Dates are formatted through DateToDB and wrapped in single quotes.
            Case TypeCode.DateTime
                KValue = "'" & DateToDB(KValue) & "'"
            ' Numbers, Booleans and other types go in as their ToString text, unquoted.
            Case Else
                KValue = KValue.ToString
        End Select


        KeyName.Add(KName)
        KeyValue.Add(KValue)

    End Sub

    ''' <summary>
    ''' Success starts True and is set False only inside a catch. ErrString then holds the exception
    ''' message.
    ''' </summary>
    Structure ResultType
        Dim Success As Boolean
        Dim ErrString As String
        Dim RecordsAffected As Integer
    End Structure


    ''' <summary>
    ''' Builds a comma-joined SET list from every pending pair. With an empty Conditions string, no
    ''' WHERE is added and every row of the table is updated.
    ''' </summary>
    Public Function UpdateWrite(ByVal TName As String, ByVal Conditions As String) As ResultType

        Dim sql As String, collist As String, x As Integer
        Dim result As New ResultType

        result.Success = True

        Try


            '*** UPDATE ***

            sql = "update " & "[" & TName & "] set "

            For x = 1 To KeyName.Count
                collist += "[" & KeyName(x) & "]=" & KeyValue(x)
                If x < KeyName.Count Then
                    collist += ","
                End If
            Next x

            sql += collist

            If Conditions <> "" Then
                sql += " where " & Conditions
            End If

            cnn.Execute(sql, RecordsAffected)


            ' RecordsAffected is converted into the Integer field. If that conversion throws, the
            ' count falls back to 0.
            Try
                result.RecordsAffected = RecordsAffected.ToString
            Catch ex As Exception
                result.RecordsAffected = 0
            End Try


        Catch ex As Exception
            ' Failures do not throw to the caller. The message and the full SQL go to
            ' MsgBox2.MsgBox3, and the returned ResultType carries Success False.
            result.Success = False
            result.ErrString = ex.Message
            MsgBox2.MsgBox3(ex.Message, "cDatabase - Update Write : " & sql, MsgBox2.MsgType.DatabaseError)
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Walks the parallel collections twice in the same order, so column x and value x line up. For
    ''' example, pairs (A, 1) and (B, "x") give INSERT INTO [T] ([A],[B]) VALUES (1,'x').
    ''' </summary>
    Public Function CreateWrite(ByVal TName As String, Optional ByVal Conditions As String = "") As ResultType

        Dim sql As String, collist As String, x As Integer
        Dim result As New ResultType

        result.Success = True

        Try


            '*** INSERT ***

            sql = "INSERT INTO " & "[" & TName & "] ("
            For x = 1 To KeyName.Count
                collist += "[" & KeyName(x) & "]"
                If x < KeyName.Count Then
                    collist += ","
                End If
            Next x

            collist += ") VALUES ("

            For x = 1 To KeyName.Count
                collist += KeyValue(x)
                If x < KeyName.Count Then
                    collist += ","
                End If
            Next x

            collist += ")"

            sql += collist

            If Conditions <> "" Then
                sql += " where " & Conditions
            End If

            cnn.Execute(sql, RecordsAffected)

            Try
                result.RecordsAffected = RecordsAffected
            Catch ex As Exception
                result.RecordsAffected = 0
            End Try


        Catch ex As Exception
            result.Success = False
            result.ErrString = ex.Message
            MsgBox2.MsgBox3(ex.Message, "cDatabase - Create Write : " & sql, MsgBox2.MsgType.DatabaseError)
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Cond may be either a bare predicate or a full clause. "ID=3" becomes "Select * from [T]
    ''' WHERE ID=3", while any Cond containing WHERE in any letter case is appended unchanged.
    ''' </summary>
    Public Function GetDBValue(ByVal TName As String, ByVal KName As String, ByVal Cond As String) As Object
        Dim strSQL As String
        Dim value As Object

        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic

        Try
            If InStr(Cond.ToUpper, "WHERE") = 0 Then
                strSQL = "Select * from [" & TName & "] WHERE " & Cond
            Else
                strSQL = "Select * from [" & TName & "] " & Cond
            End If

            rs.Open(strSQL)
            If Not rs.EOF Then
                ' A DBNull field is turned into Nothing, so callers see Nothing both for a missing
                ' row and for a null value.
                If rs.Fields(KName).Value Is System.DBNull.Value Then
                    value = Nothing
                Else
                    value = rs.Fields(KName).Value
                End If
            Else
                value = Nothing
            End If

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cDatabase - GetDBValue : " & strSQL, MsgBox2.MsgType.DatabaseError)
        End Try

        ' Close is wrapped in its own Try because rs may never have opened if the query failed.
        Try
            rs.Close()
        Catch ex As Exception

        End Try

        Return value

    End Function


    ''' <summary>
    ''' Attempts the UPDATE first. When it reports 0 rows affected, or throws and leaves the count
    ''' at 0, it inserts the same pairs as a new row.
    ''' </summary>
    Public Function UpdateOrCreateWrite(ByVal TName As String, Optional ByVal Conditions As String = "") As ResultType

        Dim sql As String, collist As String, x As Integer
        Dim result As New ResultType

        result.Success = True

        Try


            '*** UPDATE ***

            sql = "update " & "[" & TName & "] set "

            For x = 1 To KeyName.Count
                collist += "[" & KeyName(x) & "]=" & KeyValue(x)
                If x < KeyName.Count Then
                    collist += ","
                End If
            Next x

            sql += collist

            If Conditions <> "" Then
                sql += " where " & Conditions
            End If

            cnn.Execute(sql, RecordsAffected)


            Try
                result.RecordsAffected = RecordsAffected.ToString
            Catch ex As Exception
                result.RecordsAffected = 0
            End Try


        Catch ex As Exception
            result.Success = False
            result.ErrString = ex.Message
            MsgBox2.MsgBox3(ex.Message, "cDatabase - UpdateOrCreateWrite : " & sql, MsgBox2.MsgType.DatabaseError)
        End Try

        ' Success is never reset to True. If the UPDATE threw, the result stays False even when
        ' the INSERT that follows succeeds.
        If result.RecordsAffected = 0 Then

            Try


                ' collist still holds the SET list from the update and has to be emptied before
                ' the column list is built.
                collist = ""

                '*** INSERT ***

                sql = "INSERT INTO " & "[" & TName & "] ("
                For x = 1 To KeyName.Count
                    collist += "[" & KeyName(x) & "]"
                    If x < KeyName.Count Then
                        collist += ","
                    End If
                Next x

                collist += ") VALUES ("

                For x = 1 To KeyName.Count
                    collist += KeyValue(x)
                    If x < KeyName.Count Then
                        collist += ","
                    End If
                Next x

                collist += ")"

                sql += collist

                ' The INSERT does not use Conditions, so the new row contains only the pending
                ' pairs.
                cnn.Execute(sql, RecordsAffected)

                Try
                    result.RecordsAffected = RecordsAffected
                Catch ex As Exception
                    result.RecordsAffected = 0
                End Try


            Catch ex As Exception
                result.Success = False
                result.ErrString = ex.Message
                MsgBox2.MsgBox3(ex.Message, "cDatabase - UpdateOrCreateWrite : " & sql, MsgBox2.MsgType.DatabaseError)
            End Try

        End If

        Return result

    End Function


End Class
