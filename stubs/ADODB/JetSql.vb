' Part of the stand-in for ADO over Jet (ADODB) for this program: turns the Jet SQL the program
' sends into SQLite's, and gives values back typed as Jet gives them.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    Friend Module JetSql

        Private Const IsoDate As String = "yyyy-MM-dd HH:mm:ss"

        ' Jet reads #...# as month/day/year or as year-month-day.
        Private ReadOnly HashDates As String() = {"M/d/yyyy H:mm:ss", "M/d/yyyy h:mm:ss tt", "M/d/yyyy H:mm", "M/d/yyyy",
                                                   "yyyy-M-d H:mm:ss", "yyyy-M-d H:mm", "yyyy-M-d"}

        Function ToSqlite(ByVal sql As String) As String
            sql = Regex.Replace(sql, "^\s*DELETE\s+\*\s*FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            Dim ddl As Match = Regex.Match(sql, "^\s*(CREATE|ALTER)\s+TABLE\b", RegexOptions.IgnoreCase)
            Dim create As Boolean = ddl.Success AndAlso ddl.Groups(1).Value.ToUpperInvariant = "CREATE"
            Dim sb As New StringBuilder
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = """"c Then
                    ' A Jet string in either quote becomes an SQLite string in single quotes.
                    Dim s As New StringBuilder
                    i += 1
                    While i < sql.Length
                        If sql(i) = c Then
                            If i + 1 < sql.Length AndAlso sql(i + 1) = c Then
                                s.Append(c) : i += 2 : Continue While
                            End If
                            Exit While
                        End If
                        s.Append(sql(i)) : i += 1
                    End While
                    i += 1
                    sb.Append("'").Append(DateText(s.ToString).Replace("'", "''")).Append("'")
                ElseIf c = "["c Then
                    Dim e As Integer = sql.IndexOf("]"c, i)
                    If e < 0 Then e = sql.Length - 1
                    sb.Append(sql, i, e - i + 1)
                    i = e + 1
                ElseIf c = "#"c AndAlso sql.IndexOf("#"c, i + 1) > 0 Then
                    Dim e As Integer = sql.IndexOf("#"c, i + 1)
                    Dim d As DateTime
                    Dim body As String = sql.Substring(i + 1, e - i - 1).Trim
                    If DateTime.TryParseExact(body, HashDates, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                        sb.Append("'").Append(d.ToString(IsoDate, CultureInfo.InvariantCulture)).Append("'")
                    Else
                        sb.Append(sql, i, e - i + 1)
                    End If
                    i = e + 1
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    Dim e As Integer = i
                    While e < sql.Length AndAlso (Char.IsLetterOrDigit(sql(e)) OrElse sql(e) = "_"c)
                        e += 1
                    End While
                    Dim word As String = sql.Substring(i, e - i)
                    Dim prev As Char = If(i > 0, sql(i - 1), " "c)
                    i = e
                    If prev = "."c Then
                        sb.Append(word)
                        Continue While
                    End If
                    ' Jet reads a keyword written straight after a number ("=1And"); SQLite needs a space.
                    If Char.IsDigit(prev) AndAlso {"AND", "OR", "ORDER"}.Contains(word.ToUpperInvariant) Then sb.Append(" "c)
                    Select Case word.ToUpperInvariant
                        Case "TRUE" : sb.Append("-1")
                        Case "FALSE" : sb.Append("0")
                        Case Else
                            If Not ddl.Success Then
                                sb.Append(word)
                            Else
                                sb.Append(JetType(word, create, sql, i))
                            End If
                    End Select
                Else
                    sb.Append(c)
                    i += 1
                End If
            End While
            Return sb.ToString
        End Function

        ' A Jet column type in CREATE TABLE or ALTER TABLE; i moves past a TEXT(n) size.
        Private Function JetType(ByVal word As String, ByVal create As Boolean, ByVal sql As String, ByRef i As Integer) As String
            Select Case word.ToUpperInvariant
                Case "COUNTER", "AUTOINCREMENT"
                    Return If(create, "INTEGER PRIMARY KEY AUTOINCREMENT", "INTEGER")
                Case "MEMO"
                    Return "TEXT COLLATE NOCASE"
                Case "LONGBINARY"
                    Return "BLOB"
                Case "YESNO", "BIT"
                    ' A Jet Yes/No field is never Null: a row that leaves it out holds No.
                    Return word & " DEFAULT 0"
                Case "TEXT"
                    ' Jet compares text without regard to case.
                    Dim m As Match = Regex.Match(sql.Substring(i), "^\s*\(\s*\d+\s*\)")
                    i += m.Length
                    Return "TEXT" & m.Value.Trim & " COLLATE NOCASE"
                Case Else
                    Return word
            End Select
        End Function

        ' A date written as text in the program's own format (Now.ToString) is stored as Jet would
        ' store it in a date column: here as ISO text, which sorts and compares as a date.
        Private Function DateText(ByVal s As String) As String
            If s.Length < 8 OrElse s.Length > 30 OrElse Not Char.IsDigit(s(0)) Then Return s
            Dim d As DateTime
            Dim f As DateTimeFormatInfo = CultureInfo.CurrentCulture.DateTimeFormat
            If DateTime.TryParseExact(s, f.GetAllDateTimePatterns("G"), CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then
                Return d.ToString(IsoDate, CultureInfo.InvariantCulture)
            End If
            Return s
        End Function

        ' A parameter's value as it is stored.
        Function ToStored(ByVal v As Object) As Object
            If v Is Nothing Then Return DBNull.Value
            If TypeOf v Is DateTime Then Return CType(v, DateTime).ToString(IsoDate, CultureInfo.InvariantCulture)
            If TypeOf v Is Boolean Then Return If(CBool(v), -1, 0)
            Return v
        End Function

        ' A stored value typed as Jet gives it for the column's type.
        Function FromStored(ByVal r As SqliteDataReader, ByVal i As Integer) As Object
            If r.IsDBNull(i) Then Return DBNull.Value
            Dim decl As String = If(r.GetDataTypeName(i), "").ToUpperInvariant
            Dim v As Object
            Try
                v = r.GetValue(i)
            Catch
                ' Text that SQLite's reader can't read as the declared type.
                v = r.GetString(i)
                Dim d As DateTime
                If decl.StartsWith("DATE") AndAlso DateTime.TryParse(CStr(v), d) Then Return d
                Return v
            End Try
            If TypeOf v Is String OrElse TypeOf v Is Boolean OrElse TypeOf v Is DateTime OrElse TypeOf v Is Byte() Then Return v
            Select Case True
                Case decl.StartsWith("BYTE") : Return CByte(v)
                Case decl.StartsWith("SINGLE") : Return CSng(v)
                Case decl.StartsWith("DOUBLE") OrElse decl.StartsWith("FLOAT") OrElse decl.StartsWith("REAL") : Return CDbl(v)
                Case decl.StartsWith("CURRENCY") OrElse decl.StartsWith("DECIMAL") OrElse decl.StartsWith("NUMERIC") OrElse decl.StartsWith("MONEY") : Return CDec(v)
                Case decl.StartsWith("YESNO") OrElse decl.StartsWith("BIT") : Return CDbl(v) <> 0
            End Select
            If TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then Return CInt(v)
            Return v
        End Function

    End Module

End Namespace
