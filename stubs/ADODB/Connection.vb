' Stand-in for ADO's Connection over Jet (ADODB/Jet 4.0) for this program. It opens the Jet file
' named by "Data Source=" in the connection string as an SQLite file through Mono.Data.Sqlite, and
' turns the Jet SQL the program sends into SQLite's (JetSql.vb). A file that does not exist yet is
' made from the schema of the same name in the Database folder beside the program, as the
' program's installer once put an empty database in place.
Imports System.Data
Imports System.IO
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Class Connection

        Friend Db As SqliteConnection

        Public ReadOnly Property State As ObjectStateEnum
            Get
                If Db Is Nothing Then Return ObjectStateEnum.adStateClosed
                Return ObjectStateEnum.adStateOpen
            End Get
        End Property

        Public Sub Open(ByVal ConnectionString As String)
            Dim path As String = ""
            For Each part As String In ConnectionString.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(part.Substring(0, eq).Trim, "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    path = part.Substring(eq + 1).Trim.Trim(""""c)
                End If
            Next
            If path = "" Then Throw New ArgumentException("No Data Source in the connection string")

            Dim isNew As Boolean = Not File.Exists(path)
            Dim c As New SqliteConnection("Data Source=" & path & ";Version=3")
            c.Open()
            Db = c
            If isNew Then
                Try
                    CreateFromSchema(path)
                Catch
                    Close()
                    File.Delete(path)
                    Throw
                End Try
            End If
        End Sub

        Private Trans As SqliteTransaction

        Public Sub BeginTrans()
            Trans = Db.BeginTransaction()
        End Sub

        Public Sub CommitTrans()
            Trans.Commit()
            Trans = Nothing
        End Sub

        Public Sub RollbackTrans()
            Trans.Rollback()
            Trans = Nothing
        End Sub

        Public Sub Close()
            If Db IsNot Nothing Then Db.Close()
            Db = Nothing
        End Sub

        ' A path such as c:\DalriRaData\dalrira.mdb takes its schema from Database/dalrira.sql.
        Private Sub CreateFromSchema(ByVal path As String)
            Dim name As String = path.Substring(Math.Max(path.LastIndexOf("\"c), path.LastIndexOf("/"c)) + 1)
            Dim schema As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", IO.Path.GetFileNameWithoutExtension(name) & ".sql")
            If Not File.Exists(schema) Then Return
            ' Lines that start with -- are comments.
            Dim text As String = String.Join(vbLf, Array.FindAll(File.ReadAllLines(schema), Function(l) Not l.TrimStart.StartsWith("--")))
            Using t As SqliteTransaction = Db.BeginTransaction()
                For Each stmt As String In text.Split(";"c)
                    If stmt.Trim <> "" Then Run(stmt, Nothing)
                Next
                t.Commit()
            End Using
        End Sub

        Public Sub Execute(ByVal CommandText As String, Optional ByRef RecordsAffected As Object = Nothing, Optional ByVal Options As Integer = -1)
            RecordsAffected = Run(CommandText, Nothing)
        End Sub

        Private Function NewCommand(ByVal sql As String, ByVal params As Parameters) As SqliteCommand
            If Db Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            Dim cmd As SqliteCommand = Db.CreateCommand()
            cmd.CommandText = JetSql.ToSqlite(sql)
            If params IsNot Nothing Then
                For Each p As Parameter In params.List
                    cmd.Parameters.Add(New SqliteParameter With {.Value = JetSql.ToStored(p.Value)})
                Next
            End If
            Return cmd
        End Function

        Friend Function Run(ByVal sql As String, ByVal params As Parameters) As Integer
            Using cmd As SqliteCommand = NewCommand(sql, params)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ' Runs a SELECT and reads all its rows, so that RecordCount and MoveLast hold on every cursor.
        Friend Sub Query(ByVal sql As String, ByVal params As Parameters, ByVal names As List(Of String), ByVal rows As List(Of Object()), ByVal tables As List(Of String))
            Using cmd As SqliteCommand = NewCommand(sql, params)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    Dim n As Integer = r.FieldCount
                    Dim schema As DataTable = r.GetSchemaTable()
                    For i As Integer = 0 To n - 1
                        tables.Add(schema.Rows(i)("BaseTableName").ToString)
                        names.Add(r.GetName(i))
                    Next
                    ' A column that more than one table gives is named Table.Column, as Jet names it.
                    For i As Integer = 0 To n - 1
                        For j As Integer = 0 To n - 1
                            If i <> j AndAlso String.Equals(r.GetName(i), r.GetName(j), StringComparison.OrdinalIgnoreCase) AndAlso tables(i) <> "" Then
                                names(i) = tables(i) & "." & r.GetName(i)
                            End If
                        Next
                    Next
                    While r.Read()
                        Dim row(n - 1) As Object
                        For i As Integer = 0 To n - 1
                            row(i) = JetSql.FromStored(r, i)
                        Next
                        rows.Add(row)
                    End While
                End Using
            End Using
        End Sub

    End Class

End Namespace
