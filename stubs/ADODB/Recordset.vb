' Stand-in for ADO's Recordset, Fields and Field over Jet (ADODB/Jet 4.0) for this program. Open
' runs the SELECT on SQLite through the Connection stand-in and keeps all its rows, in the order
' the query gives them, so RecordCount is exact on every cursor type. The recordsets are read-only,
' as every one the program opens is.
Namespace ADODB

    Public Class Recordset

        Private names As New List(Of String)
        Private tables As New List(Of String)
        Private rows As New List(Of Object())
        Private pos As Integer
        Private isOpen As Boolean
        Private ReadOnly myFields As Fields

        Public Property ActiveConnection As Object
        Public Property CursorType As CursorTypeEnum

        Public Sub New()
            myFields = New Fields(Me)
        End Sub

        ''' <summary>
        ''' CursorType, LockType and Options are ignored in this stub, unlike ADO, which opens the
        ''' cursor and locks they name.
        ''' </summary>
        Public Sub Open(Optional ByVal Source As Object = Nothing, Optional ByVal ActiveConnection As Object = Nothing,
                        Optional ByVal CursorType As Object = Nothing, Optional ByVal LockType As Object = Nothing,
                        Optional ByVal Options As Object = Nothing)
            If ActiveConnection IsNot Nothing Then Me.ActiveConnection = ActiveConnection
            Load(CType(Me.ActiveConnection, Connection), CStr(Source), Nothing)
        End Sub

        Friend Sub Load(ByVal cn As Connection, ByVal sql As String, ByVal params As Parameters)
            If cn Is Nothing Then Throw New InvalidOperationException("The connection cannot be used to perform this operation.")
            Dim n As New List(Of String), r As New List(Of Object()), t As New List(Of String)
            cn.Query(sql, params, n, r, t)
            names = n
            tables = t
            rows = r
            pos = 0
            isOpen = True
        End Sub

        ''' <summary>
        ''' Closing a closed recordset does nothing in this stub, and afterwards EOF reads True and
        ''' field names fail to resolve; ADO raises its closed-object error in these cases.
        ''' </summary>
        Public Sub Close()
            isOpen = False
            rows = New List(Of Object())
            names = New List(Of String)
            tables = New List(Of String)
        End Sub

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return If(isOpen, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return pos >= rows.Count
            End Get
        End Property

        ' Before the first row: this stand-in has no MovePrevious, so only an empty recordset is there.
        Public ReadOnly Property BOF As Boolean
            Get
                Return rows.Count = 0
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Return rows.Count
            End Get
        End Property

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            pos += 1
        End Sub

        ''' <summary>
        ''' MoveFirst and MoveLast accept an empty recordset in this stub and leave EOF True, where
        ''' ADO raises an error because BOF and EOF are both true.
        ''' </summary>
        Public Sub MoveFirst()
            pos = 0
        End Sub

        Public Sub MoveLast()
            pos = Math.Max(rows.Count - 1, 0)
        End Sub

        Public ReadOnly Property Fields As Fields
            Get
                Return myFields
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Return myFields(Index)
            End Get
        End Property

        ' Names ignore case; a column that two tables of a join give is read as Table.Column, and
        ' any other column of a table may be read as Table.Column too.
        Friend Function IndexOf(ByVal Index As Object) As Integer
            If TypeOf Index Is String Then
                Dim name As String = CStr(Index)
                Dim i As Integer = names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
                If i >= 0 Then Return i
                Dim dot As Integer = name.LastIndexOf("."c)
                i = names.FindIndex(Function(n) dot > 0 AndAlso String.Equals(n, name.Substring(dot + 1), StringComparison.OrdinalIgnoreCase))
                If i >= 0 AndAlso String.Equals(tables(i), name.Substring(0, dot), StringComparison.OrdinalIgnoreCase) Then Return i
            ElseIf Index IsNot Nothing AndAlso IsNumeric(Index) AndAlso CInt(Index) >= 0 AndAlso CInt(Index) < names.Count Then
                Return CInt(Index)
            End If
            Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
        End Function

        Friend Function ValueAt(ByVal i As Integer) As Object
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Return rows(pos)(i)
        End Function

    End Class

    Public Class Fields

        Private ReadOnly rs As Recordset

        Friend Sub New(ByVal owner As Recordset)
            rs = owner
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Return New Field(rs, rs.IndexOf(Index))
            End Get
        End Property

    End Class

    Public Class Field

        Private ReadOnly rs As Recordset
        Private ReadOnly index As Integer

        Friend Sub New(ByVal owner As Recordset, ByVal i As Integer)
            rs = owner
            index = i
        End Sub

        Public ReadOnly Property Value As Object
            Get
                Return rs.ValueAt(index)
            End Get
        End Property

    End Class

End Namespace
