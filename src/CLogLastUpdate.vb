''' <summary>
''' Records and reads, per account, when each kind of update last ran, keeping one LastUpdate row
''' per account in which each enum member has its own date column.
''' </summary>
Public Class CLogLastUpdate
    Public Enum UpdateType
        MyMessages = 1
        MyAlerts
        MyDisputes
        MemberMessages
        OutlookMessages
        SentMessages

    End Enum
    Public Shared Sub LogLastUpdate(ByVal AccountName As String, ByVal Update As UpdateType)

        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("AccountName", AccountName)
        ' The column is named by the enum member's text, so renaming a member changes which column
        ' is written and read.
        db.UpdateAdd(Update.ToString, Now)
        db.UpdateOrCreateWrite("LastUpdate", "AccountName='" & Replace(AccountName, "'", "''") & "'")

    End Sub
    Public Shared Function GetLastUpdate(ByVal AccountName As String, ByVal Update As UpdateType) As Date
        Dim db As New cDatabase

        Dim result As Object
        result = db.GetDBValue("LastUpdate", Update.ToString, "AccountName='" & Replace(AccountName, "'", "''") & "'")

        'if no last update exists return the time 20 days ago
        If result Is Nothing Then Return Now.AddDays(-20)

        Return result
    End Function
End Class
