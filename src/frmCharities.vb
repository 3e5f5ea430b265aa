''' <summary>
''' Chooses the current user's charities (MyCharities) out of the site's charity list
''' (CharitiesList), which cCharities fetches the first time and on Refresh. The listing screen
''' offers the chosen ones.
''' </summary>
Public Class frmCharities

    Private Sub frmCharities_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
        If CInt(cDatabase.GetScalar("Select count(*) from CharitiesList")) = 0 Then RefreshList()
        FillList()
    End Sub

    Private Sub RefreshList()
        Dim ch As New cCharities
        ch.Context = cContext.Context
        Me.Cursor = Cursors.WaitCursor
        If Not ch.LoadCharitites() Then MsgBox2.MsgBoxA("The charity list could not be fully updated")
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lists every charity by name and ticks those of the current user.
    ''' </summary>
    Private Sub FillList()
        Dim mine As New List(Of String)
        For Each c As cCharities.ShortCharityType In cCharities.GetMyCharities
            mine.Add(c.CharityId.ToString)
        Next

        chkCharities.Items.Clear()
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rs.Open("Select Id, CharityName from CharitiesList order by CharityName")
        Do Until rs.EOF
            Dim id As String = DisplayString(rs.Fields("Id").Value)
            chkCharities.Items.Add(New ComboListBox(DisplayString(rs.Fields("CharityName").Value), id), mine.Contains(id))
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshList()
        FillList()
    End Sub

    ''' <summary>
    ''' Replaces the current user's MyCharities rows with the ticked charities.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "DELETE FROM MyCharities WHERE UserId=?"
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, CurrentUserID))
        cmd.Execute()

        For Each c As ComboListBox In chkCharities.CheckedItems
            cmd = New ADODB.Command
            cmd.ActiveConnection = cnn
            cmd.CommandText = "INSERT INTO MyCharities (UserId, CharityId) VALUES (?, ?)"
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, CurrentUserID))
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 45, c.ItemData))
            cmd.Execute()
        Next
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub
End Class
