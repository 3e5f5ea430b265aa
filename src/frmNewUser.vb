Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

''' <summary>
''' Links an eBay account to the program: the user picks the site and names the account, signs in
''' to eBay for a session, and the token fetched for that session is stored in the Users table.
''' </summary>
Public Class frmNewUser

    ''' <summary>
    ''' Filled in by the caller to preselect the site and the account name; -1 leaves the choice open.
    ''' </summary>
    Public SiteId As Integer = -1
    Public eBayUserName As String = ""
    ''' <summary>
    ''' In: the program's context. Out: the same context holding the new account's token, user name
    ''' and site, unless KeepCurrentUser is set.
    ''' </summary>
    Public Context As ApiContext
    ''' <summary>
    ''' True only adds the account; otherwise it becomes the current user, with its first preference set,
    ''' now and at the next start.
    ''' </summary>
    Public KeepCurrentUser As Boolean = False

    Private Sub frmNewUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim aSiteCode As String

        cboSites.Items.Clear()
        cboSites.Items.Add(New ComboListBox("Please Select Country", -1))
        cboSites.SelectedIndex = 0
        For Each aSiteCode In [Enum].GetNames(GetType(SiteCodeType))
            If Not aSiteCode = "CustomCode" And Not aSiteCode = "eBayMotors" Then
                cboSites.Items.Add(New ComboListBox(aSiteCode, CInt([Enum].Parse(GetType(SiteCodeType), aSiteCode))))
                If CInt([Enum].Parse(GetType(SiteCodeType), aSiteCode)) = SiteId Then cboSites.SelectedIndex = cboSites.Items.Count - 1
            End If
        Next
        txtUserName.Text = eBayUserName
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If cboSites.SelectedItem.ItemData < 0 Or txtUserName.Text.Trim = "" Then
            MsgBox2.MsgBoxA("Please choose your eBay site and enter your eBay user name")
            Exit Sub
        End If
        SiteId = cboSites.SelectedItem.ItemData
        eBayUserName = txtUserName.Text.Trim

        Me.Cursor = Cursors.WaitCursor
        Dim bOK As Boolean = LinkAccount()
        Me.Cursor = Cursors.Default
        If bOK Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gets a token for eBayUserName on SiteId and writes the account's Users row. Returns False,
    ''' with nothing written, when eBay refuses.
    ''' </summary>
    Public Function LinkAccount() As Boolean
        Dim accountContext As ApiContext = NewAccountContext()
        Try
            Dim sessionCall As New GetSessionIDCall(accountContext)
            Dim sessionId As String = sessionCall.GetSessionID(runame)
            ' The user signs in on eBay's page (SIGNINURL with the RuName and the session) and grants
            ' access, which ends on AcceptURL, or declines, which ends on RejectURL; the token is then
            ' fetched for the session, for the account named in the context.
            accountContext.ApiCredential.eBayAccount.UserName = eBayUserName
            Dim tokenCall As New FetchTokenCall(accountContext)
            accountContext.ApiCredential.eBayToken = tokenCall.FetchToken(sessionId)
        Catch ex As ApiException
            MsgBox2.MsgBox3(ex.Message, "frmNewUser - Link Account", MsgBox2.MsgType.ProgramError)
            Return False
        End Try

        Dim userId As Integer = SaveUser(accountContext.ApiCredential.eBayToken)
        If KeepCurrentUser Then Return True

        SetCurrentUser(userId)
        CurrentUserID = userId
        CurrPrefId = FirstPreferenceId()
        CurrentUserName = eBayUserName
        ' Filled in place, so every holder of the program's context gets the new token.
        If Context Is Nothing Then
            Context = accountContext
        Else
            Context.ApiCredential.eBayToken = accountContext.ApiCredential.eBayToken
            Context.ApiCredential.eBayAccount.UserName = eBayUserName
            Context.Site = SiteId
        End If
        Return True
    End Function

    ''' <summary>
    ''' A context with the program's keys and addresses and the chosen site, and no user yet.
    ''' </summary>
    Private Function NewAccountContext() As ApiContext
        Dim source As ApiContext = Context
        If source Is Nothing Then source = cContext.Context
        Dim accountContext As New ApiContext
        accountContext.ApiCredential.ApiAccount = source.ApiCredential.ApiAccount
        accountContext.SoapApiServerUrl = source.SoapApiServerUrl
        accountContext.SignInUrl = source.SignInUrl
        accountContext.EPSServerUrl = source.EPSServerUrl
        accountContext.Version = source.Version
        accountContext.Timeout = source.Timeout
        accountContext.ApiLogManager = source.ApiLogManager
        accountContext.Site = SiteId
        Return accountContext
    End Function

    ''' <summary>
    ''' Stores the token on the account's row, adding the row for a new account, with its first
    ''' preference set, the one Create Listing and Admin > Preferences start from. Returns its UserID.
    ''' </summary>
    Private Function SaveUser(ByVal token As String) As Integer
        Dim userId As Integer = FindUser()
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        If userId > -1 Then
            cmd.CommandText = "Update Users set [Token]=?, [SiteId]=? where UserID=?"
            AddParameter(cmd, token)
            AddParameter(cmd, SiteId)
            AddParameter(cmd, userId)
            cmd.Execute()
        Else
            cmd.CommandText = "Insert into Users ([UserName],[Token],[SiteId]) values (?,?,?)"
            AddParameter(cmd, eBayUserName)
            AddParameter(cmd, token)
            AddParameter(cmd, SiteId)
            cmd.Execute()
            userId = FindUser()
            Dim prefs As New frmPreferences
            prefs.CreateDefaultPreferences(userId)
            prefs.Dispose()
        End If
        Return userId
    End Function

    ''' <summary>
    ''' The UserID of eBayUserName's row, or -1 when the account has none.
    ''' </summary>
    Private Function FindUser() As Integer
        Dim userId As Integer = -1
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "Select UserID from Users where UserName=?"
        AddParameter(cmd, eBayUserName)
        Dim rs As ADODB.Recordset = cmd.Execute()
        If Not rs.EOF Then userId = rs.Fields("UserID").Value
        rs.Close()
        Return userId
    End Function

    ''' <summary>
    ''' Records the account as current, so CheckForNewUser and GetUserInfo load it at every start.
    ''' </summary>
    Private Sub SetCurrentUser(ByVal userId As Integer)
        Dim RecordsAffected As Object = Nothing
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "Update CurrentSettings set [CurrentUserID]=?, [NewUserID]=?"
        AddParameter(cmd, userId)
        AddParameter(cmd, userId)
        cmd.Execute(RecordsAffected)
        If RecordsAffected > 0 Then Exit Sub

        cmd = New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "Insert into CurrentSettings ([CurrentUserID],[NewUserID]) values (?,?)"
        AddParameter(cmd, userId)
        AddParameter(cmd, userId)
        cmd.Execute()
    End Sub

    ''' <summary>
    ''' Appends the value for the next ? mark: text, or else a whole number.
    ''' </summary>
    Private Shared Sub AddParameter(ByVal cmd As ADODB.Command, ByVal value As Object)
        If TypeOf value Is String Then
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(value)), value))
        Else
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, value))
        End If
    End Sub

End Class
