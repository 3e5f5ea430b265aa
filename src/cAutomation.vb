Imports ADODB
''' <summary>
''' The current user's automation rules, rows of the Automation table. intAutomationType holds an
''' AutomationType; the rule screen's tabs follow its numbering, starting at 1.
''' </summary>
Public Class cAutomation

    Public Enum AutomationType
        FixedNumberListingsActive = 1
        AccordingToSchedule = 2
        RelistOnceIfDoesNotSell = 3
        RelistInShopIfDoesNotSell = 4
        RelistContinuouslyIfDoesNotSell = 5
        RelistContinuouslyIfSellsOrNot = 6
    End Enum

    ''' <summary>
    ''' Returns an open recordset of the current user's rules. The caller owns it and must close it.
    ''' </summary>
    Public Shared Function GetAutomation() As Recordset
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "Select * from Automation where UserId=? order by incAutomationId"
        cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 0, CurrentUserID))
        Return cmd.Execute()
    End Function

    Public Shared Function GetAutomationTypeName(ByVal TypeId As Integer) As String
        Select Case TypeId
            Case AutomationType.FixedNumberListingsActive
                Return "Fixed number of listings active"
            Case AutomationType.AccordingToSchedule
                Return "List according to a schedule"
            Case AutomationType.RelistOnceIfDoesNotSell
                Return "Relist once if it does not sell"
            Case AutomationType.RelistInShopIfDoesNotSell
                Return "Relist in shop if it does not sell"
            Case AutomationType.RelistContinuouslyIfDoesNotSell
                Return "Relist continuously if it does not sell"
            Case AutomationType.RelistContinuouslyIfSellsOrNot
                Return "Relist continuously whether it sells or not"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Returns the id of the current user's rule with this name, or 0 when there is none, so a
    ''' new rule (id 0) or the rule itself may keep the name.
    ''' </summary>
    Public Shared Function CheckRuleNameExists(ByVal RuleName As String) As Integer
        CheckRuleNameExists = 0
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "Select incAutomationId from Automation where UserId=? and nvRuleName=?"
        cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 0, CurrentUserID))
        cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, RuleName.Length), RuleName))
        Dim rs As Recordset = cmd.Execute()
        If Not rs.EOF Then
            CheckRuleNameExists = rs.Fields("incAutomationId").Value
        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' Rule name and id pairs of the current user's rules, for the rule combos.
    ''' </summary>
    Public Shared Function GetRules() As Collection
        GetRules = New Collection
        Dim rs As Recordset = GetAutomation()
        While rs.EOF = False
            GetRules.Add(New ComboListBox(rs.Fields("nvRuleName").Value, rs.Fields("incAutomationId").Value))
            rs.MoveNext()
        End While
        rs.Close()
    End Function

End Class
