Imports ADODB

Public Class cDatabaseCreator

    ''' <summary>
    ''' Values start at 1, and CreateDataType turns each member into the matching Jet DDL type name.
    ''' </summary>
    Enum DataType
        t_TEXT = 1
        t_MEMO
        t_BYTE
        t_INTEGER
        t_LONG
        t_COUNTER
        t_SINGLE
        t_DOUBLE
        t_CURRENCY
        t_GUID
        t_YESNO
        t_LONGBINARY
        t_BINARY
        t_DATETIME
    End Enum

    ''' <summary>
    ''' Describes one column, with ColType and ColSize in the same form CreateDataType takes.
    ''' </summary>
    Public Structure ColumnType
        Dim ColName As String
        Dim ColType As DataType
        Dim ColSize As Integer
    End Structure


    ''' <summary>
    ''' ColSize is used only for TEXT and BINARY; for example, t_TEXT with 50 gives "TEXT(50)". An
    ''' enum value without a case returns "".
    ''' </summary>
    Public Function CreateDataType(ByVal coltype As DataType, ByVal ColSize As Integer) As String

        Dim strType As String = ""

        Select Case coltype
            Case DataType.t_BINARY
                strType = "BINARY(" & ColSize.ToString & ")"
            Case DataType.t_BYTE
                strType = "BYTE"
            Case DataType.t_COUNTER
                strType = "COUNTER"
            Case DataType.t_CURRENCY
                strType = "CURRENCY"
            Case DataType.t_DATETIME
                strType = "DATETIME"
            Case DataType.t_DOUBLE
                strType = "DOUBLE"
            Case DataType.t_GUID
                strType = "GUID"
            Case DataType.t_INTEGER
                strType = "INTEGER"
            Case DataType.t_LONG
                strType = "LONG"
            Case DataType.t_LONGBINARY
                strType = "LONGBINARY"
            Case DataType.t_MEMO
                strType = "MEMO"
            Case DataType.t_SINGLE
                strType = "SINGLE"
            Case DataType.t_TEXT
                strType = "TEXT(" & ColSize.ToString & ")"
            Case DataType.t_YESNO
                strType = "YESNO"
        End Select
        Return strType

    End Function

    ''' <summary>
    ''' Tests for the column by selecting it. Any error, such as a missing column, a missing table
    ''' or a failed query, is reported as False.
    ''' </summary>
    Public Function CheckColumnExists(ByVal TableName As String, ByVal ColName As String) As Boolean

        Dim rs As New ADODB.Recordset
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.ActiveConnection = cnn
        Dim strSQL As String = "select " & ColName & " from " & TableName
        Dim result As Boolean

        result = True

        Try
            rs.Open(strSQL)
            rs.Close()
        Catch ex As Exception
            result = False
        End Try

        Return result

    End Function

    ''' <summary>
    ''' With the default size, AddColumn("T", "Note", t_TEXT) runs "Alter TABLE T ADD COLUMN [Note]
    ''' TEXT(255)". The size is ignored for types other than TEXT and BINARY.
    ''' </summary>
    Public Function AddColumn(ByVal TableName As String, ByVal ColName As String, ByVal ColType As DataType, Optional ByVal ColSize As Integer = 255) As Boolean

        Dim strSQL As String = "Alter TABLE " & TableName & " ADD COLUMN " & "[" & ColName & "] "
        Dim result As Boolean

        result = True

        strSQL += CreateDataType(ColType, ColSize)
        ' Errors are swallowed with no message, and the caller only sees False.
        Try
            cnn.Execute(strSQL)
        Catch ex As Exception
            result = False
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Returns False on any failure, for example when the column does not exist, without reporting
    ''' the cause.
    ''' </summary>
    Public Function RemoveColumn(ByVal TableName As String, ByVal ColName As String) As Boolean

        Dim strSQL As String = "Alter TABLE " & TableName & " DROP COLUMN " & "[" & ColName & "]"
        Dim result As Boolean

        result = True

        Try
            cnn.Execute(strSQL)
        Catch ex As Exception
            result = False
        End Try

        Return result

    End Function


    ''' <summary>
    ''' Nothing here catches exceptions, so if the statement fails, for example because TestAllTypes
    ''' already exists, the exception reaches the caller.
    ''' </summary>
    Public Shared Sub CreateTable()

        Dim strsql As String

        'This code creates a new table named TestAllTypes with every
        'data type in it.
        strsql = "CREATE TABLE TestAllTypes "

        ' Each column uses one of the type strings CreateDataType produces, with size 50 for TEXT
        ' and BINARY.
        strsql += "("
        strsql += "[MyText] TEXT(50),"
        strsql += "[MyMemo] MEMO,"
        strsql += "[MyByte] BYTE,"
        strsql += "[MyInteger] INTEGER,"
        strsql += "[MyLong] LONG,"
        strsql += "[MyAutoNumber] COUNTER,"
        strsql += "[MySingle] SINGLE,"
        strsql += "[MyDouble] DOUBLE,"
        strsql += "[MyCurrency] CURRENCY,"
        strsql += "[MyReplicaID] GUID,"
        strsql += "[MyYesNo] YESNO,"
        strsql += "[MyOleObject] LONGBINARY,"
        strsql += "[MyBinary] BINARY(50),"
        strsql += "[MyDateTime] DATETIME"
        strsql += ")"

        ' Execute the strsql string to create the new table named 
        ' TestAllTypes  in the opened Jet database.

        cnn.Execute(strsql)

    End Sub

End Class
