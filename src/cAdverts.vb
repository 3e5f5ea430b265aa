''' <summary>
''' Rotates the sponsored adverts of one campaign and counts impressions and clicks per advert. The
''' counts are sent to the web service in batches.
''' </summary>
Public Class cAdverts

    Private AdvertsList As Collection
    Public Context As eBay.Service.Core.Sdk.ApiContext

    Private Const TableStart As String = _
        "<table width=""100%"" border=""0"" cellpadding=""0"" cellspacing=""0"">" & _
        "<tr><td align=""center"" valign=""middle"">"

    Private Const TableEnd As String = _
        "</td></tr></table>"

    Private AdvertLog() As DalriRaWS.AdvertLogDataType
    ''' <summary>
    ''' AdvertCounter and CurrentAdvert are 1-based because a Collection is 1-based. AdvertLog is
    ''' 0-based, so an advert's log entry is at CurrentAdvert - 1.
    ''' </summary>
    Public AdvertCounter As Integer = 1
    Private CurrentAdvert As Integer = 1 'this is set as the current advert index by GetNextAdvert, so that the number of impressions and clicks are held against correct advert
    Private CampaignId As Integer = 0
    Private RotationCount As Integer = 0
    Public Sub Initialize()
        Dim theAdvert As DalriRaWS.AdvertType = Nothing
        Dim Adverts() As DalriRaWS.AdvertType = Nothing
        Dim s1 As New DalriRaWS.Service1
        s1.Timeout = 10000

        ' If the call fails, AdvertsList and AdvertLog keep their earlier values. On the first
        ' call they stay Nothing, and GetNextAdvert then returns Nothing.
        Try 'wrap this to catch if web service is unavailable
            Adverts = s1.GetAdvertCampaign(Context.Site, Context.ApiCredential.eBayAccount.UserName)
        Catch ex As Exception
            Return
        End Try


        If Adverts Is Nothing Then
            Return
        End If

        AdvertsList = New Collection
        For Each theAdvert In Adverts
            ' Each advert's HTML is wrapped in a full-width table cell, centred both ways.
            theAdvert.AdvertHTML = TableStart & theAdvert.AdvertHTML & TableEnd
            AdvertsList.Add(theAdvert)
        Next
        ' The array is rebuilt without Preserve, so any counts not yet sent are dropped. There is
        ' one entry per advert, in the same order as AdvertsList.
        ReDim AdvertLog(AdvertsList.Count - 1)
        For i = 0 To AdvertsList.Count - 1
            AdvertLog(i) = New DalriRaWS.AdvertLogDataType
            AdvertLog(i).AdvertId = Adverts(i).AdvertId

        Next
        If Adverts.Length > 0 Then CampaignId = Adverts(0).CampaignId 'all adverts have the same campaign Id (depending on what campaign US region required) so just use first one
        AdvertCounter = 1

    End Sub

    Public Function GetNextAdvert() As DalriRaWS.AdvertType
        ' The campaign is reloaded after 10 full passes through the list. With 3 adverts, that is
        ' after 30 adverts shown.
        If RotationCount >= 10 Then 'redo based on SQL to update impressions recorded and relist, or new campaign will be used.
            Initialize()
            ' RotationCount resets only when a list exists. Until one loads, every call retries
            ' Initialize.
            If AdvertsList IsNot Nothing Then
                RotationCount = 0
            End If
        End If

        If AdvertsList Is Nothing Then Return Nothing
        If AdvertsList.Count = 0 Then 'error condition if no adverts
            Return Nothing
        End If


        Dim theAdvert As New DalriRaWS.AdvertType
        CurrentAdvert = AdvertCounter
        theAdvert = AdvertsList(AdvertCounter)

        AdvertCounter += 1
        If AdvertCounter > AdvertsList.Count Then
            AdvertCounter = 1 'loop back to first advert
            RotationCount += 1
        End If

        Return theAdvert
    End Function

    Public Sub LogImpression()
        ' This must follow a GetNextAdvert call that returned an advert; before that, AdvertLog is
        ' Nothing.
        AdvertLog(CurrentAdvert - 1).NumImpressions += 1
        CheckLogAllData()
    End Sub

    Public Sub LogClick()
        AdvertLog(CurrentAdvert - 1).NumClicks += 1
        CheckLogAllData()
    End Sub

    Private Sub CheckLogAllData()
        ' The whole log is sent once the current advert reaches 10 clicks or 10 impressions.
        If AdvertLog(CurrentAdvert - 1).NumClicks >= 10 Or AdvertLog(CurrentAdvert - 1).NumImpressions >= 10 Then LogAllData()

    End Sub

    Public Sub LogAllData()
        Dim s1 As New DalriRaWS.Service1
        s1.Timeout = 20000
        Dim Res As Boolean = False
        Try
            Res = s1.LogImpressionsAndClicks(CampaignId, CurrentUserName, AdvertLog)
        Catch ex As Exception
            Res = False
        End Try
        ' Counts are cleared only after a successful send. After a failure they keep growing, and
        ' each later impression or click tries the send again.
        If Res Then
            'reset things to 0 if successful
            For i = 0 To AdvertsList.Count - 1
                AdvertLog(i).NumClicks = 0
                AdvertLog(i).NumImpressions = 0
            Next
        End If

    End Sub


End Class
