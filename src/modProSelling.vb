''' <summary>
''' Holds shared application state (the chosen admin section, the current selling entity and
''' in-progress flags) and conversion helpers for database dates, combo box lookups, duration codes,
''' null-tolerant display values and control-name indexes.
''' </summary>
Module modProSelling

#Region " Constants "

    Public Const XPTABLE_ROW_HEIGHT As Integer = 25

#End Region

#Region " Enumerations "

    Public Enum AdminEntityType
        NonSelected = -1
        Users = 0
        Payments = 1
        Shipping = 2
        AddressInfo = 3
        Stores = 4
        Labels = 5
        Invoices = 6
        EmailSettings = 7
        Printers = 8
        EmailSetText = 9
        Charities = 10
        Feedback = 11
        EmailAutomation = 12
    End Enum

#End Region

#Region " Variables are in this section "

    Public Accounts As New Collection()
    Public CurrentSellingEntity As DalriRa.cEntities.SellingEntityType
    Public ChangeUserInProgress As Boolean = False
    Public CurrentAdminEntity As AdminEntityType
    Public ScheduleListingsInProgress As Boolean = False
#End Region

    ''' <summary>
    ''' Joins year-month-day hour:minute:second, padding each part to two digits, so 7 hours 5
    ''' minutes 9 seconds reads 07:05:09.
    ''' </summary>
    Public Function DateToDB(ByVal TheDate As Date) As String

        Return TheDate.Year.ToString.PadLeft(2, "0") & "-" & TheDate.Month.ToString.PadLeft(2, "0") & "-" & TheDate.Day.ToString.PadLeft(2, "0") & " " & TheDate.Hour.ToString.PadLeft(2, "0") & ":" & TheDate.Minute.ToString.PadLeft(2, "0") & ":" & TheDate.Second.ToString.PadLeft(2, "0")

    End Function

    ''' <summary>
    ''' Compares each item's late-bound itemdata to id; when nothing matches, the loop runs out and
    ''' Items.Count, one past the last index, is returned.
    ''' </summary>
    Public Function GetComboIndex(ByVal id As Integer, ByVal cbo As System.Windows.Forms.ComboBox) As Integer
        Dim X As Integer
        For X = 0 To cbo.Items.Count - 1
            If cbo.Items(X).itemdata = id Then
                Exit For
            End If
        Next
        Return X
    End Function

    ''' <summary>
    ''' Does the same lookup for a tool strip combo, also returning Items.Count when nothing
    ''' matches.
    ''' </summary>
    Public Function GetToolStripComboIndex(ByVal id As Integer, ByVal cbo As System.Windows.Forms.ToolStripComboBox) As Integer

        Dim X As Integer
        For X = 0 To cbo.Items.Count - 1
            If cbo.Items(X).itemdata = id Then
                Exit For
            End If
        Next
        Return X

    End Function

    ''' <summary>
    ''' Keeps the text after the first underscore, so Days_7 gives 7; with no underscore InStr is 0
    ''' and the whole string comes back.
    ''' </summary>
    Public Function ConvertDurationTypeToExternal(ByVal DurVal As String) As String
        Dim i As Integer = InStr(DurVal, "_")
        Return Mid(DurVal, i + 1)
    End Function

    Public Function ConvertDurationTypeToInternal(ByVal DurVal As String) As String
        Return "Days_" & DurVal
    End Function


    ''' <summary>
    ''' Both DBNull and Nothing display as an empty string.
    ''' </summary>
    Public Function DisplayString(ByVal obj As Object) As String
        If obj Is System.DBNull.Value Then
            Return ""
        End If
        If Not obj Is Nothing Then
            Return obj.ToString
        Else
            Return ""
        End If
    End Function

    Public Function DisplayInteger(ByVal obj As Object) As Integer
        If obj Is System.DBNull.Value Then
            Return 0
        End If
        Return CInt(obj)
    End Function

    ''' <summary>
    ''' Reads the late-bound name and cuts it at the first dot, then drops leading characters until
    ''' the rest is numeric, so txtQty12 gives 12; a name with no numeric tail returns -1.
    ''' </summary>
    Public Function GetIndex(ByVal sender As Object) As Integer
        Dim strName As String = sender.name
        GetIndex = -1
        If InStr(strName, ".") > 0 Then
            strName = Mid(strName, 1, InStr(strName, ".") - 1)
        End If
        Dim strIndex As String = strName
        Do While Not IsNumeric(strIndex) And strIndex.Length > 0
            Try
                strIndex = Mid(strIndex, 2)
            Catch exc As Exception
                Exit Do
            End Try
        Loop
        If IsNumeric(strIndex) Then
            GetIndex = CInt(strIndex)
        End If
    End Function

End Module
