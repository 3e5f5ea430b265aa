Imports ADODB

Public Class cSubscriptions
    Public Shared TrialMode As Boolean = False
    Public Shared ValidProSubscription As Boolean = False
    Public Shared Subscription As GardaTorWS.SubscriptionType
    Public Shared SubscribedUser As String = ""
    Public Shared PreviousVersion As GardaTorWS.SubscriptionProductType
    Public Shared SubscriptionEnd As Date

    ''' <summary>
    ''' Asks the web service for the subscription, then sets the shared flags and caches the result
    ''' in CurrentSettings; on service failure it falls back to the cached row instead.
    ''' </summary>
    Public Shared Function HasValidSubscription() As Boolean
        GetSubscriptionInfo()
        ' ASError is set only when the service call threw. The locally stored licence is used so
        ' that a lost connection keeps a paid user on Pro until the stored expiry.
        If Subscription.Product = GardaTorWS.SubscriptionProductType.ASError Then
            Dim rs As New ADODB.Recordset
            'Read the existing settings and set the global variables, then do the subscriptin check to see if they changed.
            'This way if the internet connection is lost it doesnt affect the user.
            rs.ActiveConnection = cnn
            rs.CursorType = CursorTypeEnum.adOpenDynamic
            rs.Open("Select * from CurrentSettings")
            ' The product is stored by enum name, so it is compared with the ASPRO name. If the
            ' row is not Pro or has expired, the flags keep their earlier values, and this branch
            ' returns False.
            If rs.Fields("LicensedVersion").Value = GardaTorWS.SubscriptionProductType.ASPRO.ToString Then
                If rs.Fields("LicenseExpiryDate").Value > Now Then
                    ValidProSubscription = True
                    TrialMode = rs.Fields("TrialMode").Value
                End If
            End If
        Else
            ' A zero id means the service knows no subscription. The cache is overwritten with
            ' DalriRa, expiring now, so a later offline check cannot restore Pro.
            If Subscription.SubscriptionId = 0 Then
                ValidProSubscription = False
                TrialMode = False
                WriteSubscriptionInfo(GardaTorWS.SubscriptionProductType.DalriRa, False, Now)
            ElseIf Subscription.Product = GardaTorWS.SubscriptionProductType.ASPRO Then
                ' Validity is judged in whole hours, so an end time only minutes ahead can count
                ' as expired.
                If DateDiff(DateInterval.Hour, Now(), Subscription.SubscriptionEnd) > 0 Then
                    ValidProSubscription = True
                Else
                    ValidProSubscription = False
                End If
                ' The trial flag is copied only when set, and this branch never clears it.
                If Subscription.TrialMode Then TrialMode = True
                ' The cache is refreshed here so the offline path above sees this result next
                ' time.
                WriteSubscriptionInfo(Subscription.Product, Subscription.TrialMode, Subscription.SubscriptionEnd)
                SubscriptionEnd = Subscription.SubscriptionEnd
                SubscribedUser = cAccounts.GetAccountByIndex(1).AccountName
                ' This is the only path that returns True. A nonzero id for any other product
                ' leaves the flags and the cache untouched and returns False.
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Stores the product by name, so the string comparison in HasValidSubscription and the
    ''' Enum.Parse in GetPreviousVersion can read it back.
    ''' </summary>
    Public Shared Sub WriteSubscriptionInfo(ByVal LicensedVersion As GardaTorWS.SubscriptionProductType, ByVal TrialMode As Boolean, ByVal LicenseExpiry As Date)
        Dim DBcommand As New cDatabase
        Dim SQLResult As Integer
        DBcommand.UpdateInit()
        DBcommand.UpdateAdd("LicensedVersion", LicensedVersion.ToString)
        DBcommand.UpdateAdd("TrialMode", TrialMode)
        DBcommand.UpdateAdd("LicenseExpiryDate", LicenseExpiry)
        SQLResult = DBcommand.UpdateWrite("CurrentSettings", "").RecordsAffected
    End Sub

    Public Shared Sub WritePreviousVersion(ByVal PreviousVersionUsed As GardaTorWS.SubscriptionProductType)
        Dim DBcommand As New cDatabase
        Dim SQLResult As Integer
        DBcommand.UpdateInit()
        DBcommand.UpdateAdd("PreviousVersionUsed", PreviousVersionUsed.ToString)
        SQLResult = DBcommand.UpdateWrite("CurrentSettings", "").RecordsAffected
    End Sub

    ''' <summary>
    ''' An empty stored value defaults to DalriRa. ASError is reported as ASPRO, so a failed check
    ''' is never returned as the previous version. A name the enum lacks makes Enum.Parse throw.
    ''' </summary>
    Public Shared Function GetPreviousVersion() As GardaTorWS.SubscriptionProductType
        Dim LicensedVersionString As String = ""
        Dim TempRec As New ADODB.Recordset
        TempRec.ActiveConnection = cnn
        TempRec.CursorType = CursorTypeEnum.adOpenDynamic
        TempRec.Open("Select * from CurrentSettings")
        LicensedVersionString = DisplayString(TempRec.Fields("PreviousVersionUsed").Value)
        TempRec.Close()
        If LicensedVersionString = "" Then LicensedVersionString = GardaTorWS.SubscriptionProductType.DalriRa.ToString
        GetPreviousVersion = System.Enum.Parse(GetType(GardaTorWS.SubscriptionProductType), LicensedVersionString)
        If GetPreviousVersion = GardaTorWS.SubscriptionProductType.ASError Then GetPreviousVersion = GardaTorWS.SubscriptionProductType.ASPRO
    End Function

    ''' <summary>
    ''' Checks the Pro subscription for the account at index 1 and records that name in
    ''' SubscribedUser.
    ''' </summary>
    Public Shared Function GetSubscriptionInfo() As GardaTorWS.SubscriptionType
        Dim GardaTorWebService As New GardaTorWS.Registration
        Dim account As cAccounts.AccountDetailsType
        Dim mySubscriptionRequest As String
        Dim myUser As String = ""
        mySubscriptionRequest = "ASPRO"
        ' Resetting first means a failed call leaves a fresh object marked ASError rather than the
        ' previous result.
        Subscription = New GardaTorWS.SubscriptionType
        account = New cAccounts.AccountDetailsType 'Account of seller who is checking the subscription
        account = cAccounts.GetAccountByIndex(1)
        myUser = account.AccountName
        SubscribedUser = myUser
        ' The timeout is in milliseconds, which gives ten seconds before the catch marks the
        ' result as ASError.
        GardaTorWebService.Timeout = 10000
        Try
            Subscription = GardaTorWebService.CheckSubscriptionPro(myUser, mySubscriptionRequest)
        Catch ex As Exception
            Subscription.Product = GardaTorWS.SubscriptionProductType.ASError
        End Try
        Return Subscription
    End Function

    ''' <summary>
    ''' Same check for an explicit user name, without changing SubscribedUser.
    ''' </summary>
    Public Shared Function GetSubscriptionInfo(ByVal UserName As String) As GardaTorWS.SubscriptionType
        Dim GardaTorWebService As New GardaTorWS.Registration
        Dim mySubscriptionRequest As String
        mySubscriptionRequest = "ASPRO"
        Subscription = New GardaTorWS.SubscriptionType
        GardaTorWebService.Timeout = 10000
        Try
            Subscription = GardaTorWebService.CheckSubscriptionPro(UserName, mySubscriptionRequest)
        Catch ex As Exception
            Subscription.Product = GardaTorWS.SubscriptionProductType.ASError
        End Try
        Return Subscription
    End Function

    ''' <summary>
    ''' Requests a trial, then queries the subscription again and returns that id. The result
    ''' therefore reflects the server's state rather than the add call's return value.
    ''' </summary>
    Public Shared Function CreateTrialSubscription(ByVal UserName As String, ByVal ProductName As String) As Integer
        Dim GardaTorWebService As New GardaTorWS.Registration
        Dim SubscriptionId As Long = 0
        GardaTorWebService.Timeout = 10000
        Try
            SubscriptionId = GardaTorWebService.AddSubscriptionProTrial(UserName, ProductName)
        Catch ex As Exception
            SubscriptionId = -1
        End Try
        Subscription = GetSubscriptionInfo(UserName)
        Return Subscription.SubscriptionId
    End Function
End Class
