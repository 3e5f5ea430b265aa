''' <summary>
''' Start-up housekeeping: the program's own log entries in tblLogging older than a month are
''' removed so the table does not grow without end.
''' </summary>
Public Class cDBTidy
    Private Const KeepLogDays As Integer = 30

    Public Sub TidyDB()
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "DELETE * FROM tblLogging WHERE dtTimeStamp < ?"
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adDate, ADODB.ParameterDirectionEnum.adParamInput, 0, Now.AddDays(-KeepLogDays)))
        cmd.Execute()
    End Sub
End Class
