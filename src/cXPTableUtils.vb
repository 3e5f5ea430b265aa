''' <summary>
''' Builds a lookup of a table's column layout once, at construction, so callers can find columns by
''' their header text and ask what kind each one is. The constructor walks the column model in
''' order, storing for each column its position, header text, tooltip text and a kind derived from
''' the column object's full type name; an unrecognised column class yields 0, which matches no
''' named kind. GetColIndex returns the first position whose header equals the given text exactly,
''' or -1, and GetColType reads the kind at a position, so an index of -1 or past the end throws.
''' </summary>
Public Class cXPTableUtils

    Private Col As New List(Of ColType)

    Public Structure ColType
        Dim ColIndex As Integer
        Dim ColName As String
        Dim ColKind As ColumnType
        Dim ColTag As String
    End Structure

    Public Enum ColumnType
        TextColumn = 1
        CheckBoxColumn = 2
        DateTimeColumn = 3
        ImageColumn = 4
        NumberColumn = 5
        ProgressColumn = 6
    End Enum

    Dim lp() As String

    Public Sub New(ByVal ColModel As XPTable.Models.ColumnModel)
        Dim i As Integer

        Col.Clear()
        For i = 0 To ColModel.Columns.Count - 1
            Dim Colj As ColType
            Colj = New ColType
            Colj.ColIndex = i
            Colj.ColName = ColModel.Columns(i).Text
            Colj.ColKind = ConvertToType(ColModel.Columns(i).GetType.ToString)
            Colj.ColTag = ColModel.Columns(i).ToolTipText
            Col.Add(Colj)
        Next

        ReDim lp(ColModel.Columns.Count - 1)

    End Sub

    Private Function ConvertToType(ByVal objVal As String) As ColumnType
        Select Case objVal
            Case "XPTable.Models.TextColumn"
                Return ColumnType.TextColumn
            Case "XPTable.Models.CheckBoxColumn"
                Return ColumnType.CheckBoxColumn
            Case "XPTable.Models.ImageColumn"
                Return ColumnType.ImageColumn
            Case "XPTable.Models.DateTimeColumn"
                Return ColumnType.DateTimeColumn
            Case "XPTable.Models.NumberColumn"
                Return ColumnType.NumberColumn
            Case "XPTable.Models.ProgressBarColumn"
                Return ColumnType.ProgressColumn
        End Select
    End Function

    Public Function GetColIndex(ByVal strVal As String) As Integer
        Dim i As Integer
        For i = 0 To Col.Count - 1
            If Col(i).ColName = strVal Then
                Return i
            End If
        Next
        Return -1
    End Function

    Public Function GetColType(ByVal index As Integer) As ColumnType
        Return Col(index).ColKind
    End Function
End Class
