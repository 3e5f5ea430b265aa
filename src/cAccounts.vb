''' <summary>
''' The eBay accounts stored in the Users table, each with the sender address and SMTP settings it
''' mails with. ContactInfo is kept as one row (ContactId 0), so every account shares those details.
''' </summary>
Public Class cAccounts

    Public Structure AccountDetailsType
        Dim UserId As Integer
        Dim AccountName As String
        Dim SenderEmail As String
        Dim SMTPServer As String
        Dim SMTPUserName As String
        Dim SMTPPassword As String
    End Structure

    Private Shared m_Accounts As New Collection
    Private Shared m_CurrentUserId As Integer
    Private Shared m_CurrentAccount As AccountDetailsType

    ''' <summary>
    ''' Rereads every account, in UserID order, so that GetAccountByIndex(1) is the first one added.
    ''' </summary>
    Public Shared Sub e_InitializeAccounts()
        Dim rs As New ADODB.Recordset
        Dim contact As New AccountDetailsType
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        rs.Open("Select * from ContactInfo")
        If Not rs.EOF Then
            contact.SenderEmail = DisplayString(rs.Fields("eMail").Value)
            contact.SMTPServer = DisplayString(rs.Fields("smtpServer").Value)
            contact.SMTPUserName = DisplayString(rs.Fields("smtpUserName").Value)
            contact.SMTPPassword = DisplayString(rs.Fields("smtpPassword").Value)
        End If
        rs.Close()

        m_Accounts = New Collection
        rs.Open("Select * from Users order by UserID")
        Do While Not rs.EOF
            Dim account As AccountDetailsType = contact
            account.UserId = rs.Fields("UserID").Value
            account.AccountName = DisplayString(rs.Fields("UserName").Value)
            m_Accounts.Add(account)
            rs.MoveNext()
        Loop
        rs.Close()

        ' The current account is looked up again, so it carries the details just read.
        p_CurrentUserId = m_CurrentUserId
    End Sub

    ''' <summary>
    ''' Setting the id also selects its account; an id with no account gives an empty one.
    ''' </summary>
    Public Shared Property p_CurrentUserId() As Integer
        Get
            Return m_CurrentUserId
        End Get
        Set(ByVal value As Integer)
            m_CurrentUserId = value
            m_CurrentAccount = New AccountDetailsType
            For Each account As AccountDetailsType In m_Accounts
                If account.UserId = value Then m_CurrentAccount = account
            Next
        End Set
    End Property

    Public Shared ReadOnly Property p_CurrentAccount() As AccountDetailsType
        Get
            Return m_CurrentAccount
        End Get
    End Property

    ''' <summary>
    ''' Index 1 is the first account.
    ''' </summary>
    Public Shared Function GetAccountByIndex(ByVal index As Integer) As AccountDetailsType
        Return m_Accounts(index)
    End Function

    ''' <summary>
    ''' Rereads the Users table first, so an account added since start-up is included.
    ''' </summary>
    Public Shared Function GetAllAccounts() As Collection
        e_InitializeAccounts()
        Return m_Accounts
    End Function

    ''' <summary>
    ''' Records the new user as NewUserID; the next InitializeDalriRa (CheckForNewUser) makes it the
    ''' current user and loads its token and site into the context.
    ''' </summary>
    Public Shared Sub SetCurrentUserId(ByVal UserId As Integer)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "update CurrentSettings set NewUserID=?"
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, UserId))
        cmd.Execute()

        p_CurrentUserId = UserId
    End Sub

End Class
