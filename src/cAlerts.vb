''' <summary>
''' Keeps three priority queues of pending alerts (high, medium, low) and loads each user's alert
''' sound settings. AddToAlertQ and RemoveFromAlertQ use AlertMapping to pick a queue from the
''' alert's type. They check for an entry with the same type, item and transaction, then add or
''' remove it; each new add raises the event for that queue. InitialiseSoundAlerts registers every
''' .wav file from LoadSoundsList in AlertSounds. It then fills WatchingAlerts, BuyingAlerts and
''' OutBidAlerts from the current user's Alerts rows, writing default rows when the user has none.
''' </summary>
Public Class cAlerts
    ''' <summary>
    ''' Indexed by AlertType's numeric value, so its 13 entries must stay in step with the 13 enum
    ''' members; 1 selects HighQ, 2 MediumQ and 3 LowQ. For example aBid (0) maps to 2, medium, and
    ''' aSellQuestion (6) maps to 1, high.
    ''' </summary>
    Public AlertMapping() As Integer = {2, 3, 3, 3, 2, 3, 1, 2, 2, 3, 2, 3, 1}

    'Alert structure
    Public Enum AlertType
        aBid
        aFeedbackPositive
        aFeedbackNeutral
        aFeedbackNegative
        aSellItemSold
        aSellItemUnsold
        aSellQuestion
        aPaid
        aBidOutbid
        aBidItemClosing
        aBidItemEnd
        aBidItemWon
        aBidItemLost
    End Enum

    ''' <summary>
    ''' One queued alert. Queue membership is matched on Alert_Type, ItemID and TransactionID only;
    ''' the three flags keep their False default when added by AddToQ.
    ''' </summary>
    Public Structure AlertEntry
        Public Alert_Type As AlertType
        Public ItemID As Long
        Public TransactionID As Long
        Public Acknowledged As Boolean
        Public Expired As Boolean
        Public Cancelled As Boolean
    End Structure

    ''' <summary>
    ''' Must run after the connection and CurrentUserId are set, because every query and default row
    ''' depends on them.
    ''' </summary>
    Public Shared Sub InitialiseSoundAlerts()
        Dim SoundsList() As String = LoadSoundsList()
        Dim myDB As New cDatabase
        Dim RS As New ADODB.Recordset
        RS.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        RS.ActiveConnection = cnn
        Dim S As String

        S = ""
        ' LoadSoundsList always leaves one empty slot at the end, so stopping at UBound minus one
        ' visits only real file names; with no files UBound is 0 and the loop does not run.
        For i As Integer = 0 To UBound(SoundsList) - 1
            ' Single quotes are doubled so a file name containing an apostrophe still forms a
            ' valid SQL string literal.
            S = "Select * from AlertSounds where AlertSound='" & Replace(SoundsList(i), "'", "''") & "'"
            RS.Open(S)
            If RS.EOF Then
                'ok lets add it to the alertsounds table
                myDB.UpdateInit()
                myDB.UpdateAdd("AlertSound", SoundsList(i))
                myDB.CreateWrite("AlertSounds", "")
            End If
            RS.Close()
        Next

        ' AlertTypeId 0 holds the watching reminders; ascending AlertLevel puts the shortest
        ' reminder time in slot 0.
        S = "Select * from Alerts, AlertSounds where Alerts.AlertSoundId=AlertSounds.AlertSoundId and Alerts.UserId=" & CurrentUserId & " and AlertTypeId=0 order by alertlevel asc"
        RS.Open(S)
        ' Slots are cleared first so values left over from a previous user or call cannot survive
        ' when fewer rows are read.
        For i As Integer = 0 To 2
            WatchingAlerts(i).AlertSound = ""
            WatchingAlerts(i).AlertTime = 0
        Next
        Dim C As Integer = 0
        If Not RS.EOF Then
            Do While Not RS.EOF
                WatchingAlerts(C).AlertSound = RS("AlertSound").Value
                WatchingAlerts(C).AlertTime = RS("AlertLevel").Value
                RS.MoveNext()
                C += 1
            Loop
        Else
            'this is autoamtic setting if user hasnt entered their own preferences
            WatchingAlerts(0).AlertSound = SoundsList(10)
            WatchingAlerts(1).AlertSound = SoundsList(5)
            WatchingAlerts(2).AlertSound = SoundsList(8)
            WatchingAlerts(0).AlertTime = 10
            WatchingAlerts(1).AlertTime = 30
            WatchingAlerts(2).AlertTime = 60
            myDB.UpdateInit()
            myDB.UpdateAdd("UserId", CurrentUserId)
            myDB.UpdateAdd("AlertTypeId", 0)
            myDB.UpdateAdd("AlertSoundId", 10)
            myDB.UpdateAdd("AlertLevel", 10)
            myDB.CreateWrite("Alerts", "")
            myDB.UpdateInit()
            myDB.UpdateAdd("UserId", CurrentUserId)
            myDB.UpdateAdd("AlertTypeId", 0)
            myDB.UpdateAdd("AlertSoundId", 5)
            myDB.UpdateAdd("AlertLevel", 30)
            myDB.CreateWrite("Alerts", "")
            myDB.UpdateInit()
            myDB.UpdateAdd("UserId", CurrentUserId)
            myDB.UpdateAdd("AlertTypeId", 0)
            myDB.UpdateAdd("AlertSoundId", 8)
            myDB.UpdateAdd("AlertLevel", 60)
            myDB.CreateWrite("Alerts", "")
        End If
        RS.Close()

        ' Same pattern as the watching alerts, but for AlertTypeId 1, the buying reminders.
        S = "Select * from Alerts, AlertSounds where Alerts.AlertSoundId=AlertSounds.AlertSoundId and Alerts.UserId=" & CurrentUserId & " and AlertTypeId=1 order by alertlevel asc"
        RS.Open(S)
        For i As Integer = 0 To 2
            BuyingAlerts(i).AlertSound = ""
            BuyingAlerts(i).AlertTime = 0
        Next
        C = 0
        If Not RS.EOF Then
            Do While Not RS.EOF
                BuyingAlerts(C).AlertSound = RS("AlertSound").Value
                BuyingAlerts(C).AlertTime = RS("AlertLevel").Value
                RS.MoveNext()
                C += 1
            Loop
        Else
            'this is autoamtic setting if user hasnt entered their own preferences
            BuyingAlerts(0).AlertSound = SoundsList(10)
            BuyingAlerts(1).AlertSound = SoundsList(5)
            BuyingAlerts(2).AlertSound = SoundsList(8)
            BuyingAlerts(0).AlertTime = 10
            BuyingAlerts(1).AlertTime = 30
            BuyingAlerts(2).AlertTime = 60
            myDB.UpdateInit()
            myDB.UpdateAdd("UserId", CurrentUserId)
            myDB.UpdateAdd("AlertTypeId", 1)
            myDB.UpdateAdd("AlertSoundId", 10)
            myDB.UpdateAdd("AlertLevel", 10)
            myDB.CreateWrite("Alerts", "")
            myDB.UpdateInit()
            myDB.UpdateAdd("UserId", CurrentUserId)
            myDB.UpdateAdd("AlertTypeId", 1)
            myDB.UpdateAdd("AlertSoundId", 5)
            myDB.UpdateAdd("AlertLevel", 30)
            myDB.CreateWrite("Alerts", "")
            myDB.UpdateInit()
            myDB.UpdateAdd("UserId", CurrentUserId)
            myDB.UpdateAdd("AlertTypeId", 1)
            myDB.UpdateAdd("AlertSoundId", 8)
            myDB.UpdateAdd("AlertLevel", 60)
            myDB.CreateWrite("Alerts", "")
        End If
        RS.Close()

        'Outbid always plays sound... no need for time related reminders.
        OutBidAlerts.AlertSound = ""
        OutBidAlerts.AlertTime = 0
        S = "Select * from Alerts, AlertSounds where Alerts.AlertSoundId=AlertSounds.AlertSoundId and Alerts.UserId=" & CurrentUserId & " and AlertTypeId=2 order by alertlevel asc"
        RS.Open(S)
        If Not RS.EOF Then
            OutBidAlerts.AlertSound = RS("AlertSound").Value
            OutBidAlerts.AlertTime = RS("AlertLevel").Value
        Else
            'if user has not nominated a specific alert for this, then auto insert, 
            OutBidAlerts.AlertSound = SoundsList(13)
            OutBidAlerts.AlertTime = 0
            myDB.UpdateInit()
            myDB.UpdateAdd("UserId", CurrentUserId)
            myDB.UpdateAdd("AlertTypeId", 2)
            myDB.UpdateAdd("AlertSoundId", 13)
            myDB.UpdateAdd("AlertLevel", 0)
            myDB.CreateWrite("Alerts", "")
        End If
        RS.Close()

    End Sub
#Region "Queueing methods"

    ''' <summary>
    ''' Returns names only, not full paths. Each match grows the array by one beyond the slot just
    ''' filled, so three files give indexes 0 to 3 with index 3 empty.
    ''' </summary>
    Public Shared Function LoadSoundsList() As String()
        'dir all .wav files in sound directory and return list
        Dim s As String = ""
        Dim c As Integer = 0
        Dim SoundsList(0) As String
        ' Calling Dir with a pattern starts a new search; each later Dir() with no argument
        ' returns the next match, and an empty string ends it.
        s = Dir(SoundsDir & "\*.wav")
        Do While s <> ""
            ReDim Preserve SoundsList(c + 1)
            SoundsList(c) = s
            c += 1
            s = Dir()
        Loop
        Return SoundsList
    End Function

    Public Sub InitialiseAlertQ()

    End Sub

    ''' <summary>
    ''' Collections are 1-based, so the loop runs from 1 to Count. Leaving right after Remove avoids
    ''' the index shift that removal causes mid-loop. If no entry matches, the built entry is added
    ''' instead.
    ''' </summary>
    Private Sub RemoveFromQ(ByVal QueueName As Collection, ByVal Alert_Type As AlertType, ByVal itemID As Long, ByVal transactionID As Long)
        Dim myQItem As AlertEntry
        myQItem.Alert_Type = Alert_Type
        myQItem.ItemID = itemID
        myQItem.TransactionID = transactionID 'will be 0 for begin buy item auction time ending
        For i = 1 To QueueName.Count
            If (QueueName.Item(i).Alert_type = myQItem.Alert_Type AndAlso QueueName.Item(i).ItemID = myQItem.ItemID AndAlso QueueName.Item(i).TransactionID = myQItem.TransactionID) Then
                QueueName.Remove(i)
                ' Refreshes the alert form only while it is shown, so its list matches the queue
                ' after a removal.
                If frm_Alert.Visible Then
                    frm_Alert.RefillData()
                End If
                Exit Sub
            End If
        Next
        QueueName.Add(myQItem)
    End Sub

    ''' <summary>
    ''' Picks the queue with AlertMapping and removes only when IsInQ confirms a matching entry is
    ''' present. A mapping value other than 1, 2 or 3 does nothing.
    ''' </summary>
    Public Sub RemoveFromAlertQ(ByVal Alert_Type As AlertType, ByVal itemid As Long, ByVal transactionid As Long)
        If (AlertMapping(Alert_Type) = 1) Then
            If (IsInQ(HighQ, Alert_Type, itemid, transactionid)) Then
                RemoveFromQ(HighQ, Alert_Type, itemid, transactionid)
            End If
        ElseIf (AlertMapping(Alert_Type) = 2) Then
            If (IsInQ(MediumQ, Alert_Type, itemid, transactionid)) Then
                RemoveFromQ(MediumQ, Alert_Type, itemid, transactionid)
            End If
        ElseIf (AlertMapping(Alert_Type) = 3) Then
            If (IsInQ(LowQ, Alert_Type, itemid, transactionid)) Then
                RemoveFromQ(LowQ, Alert_Type, itemid, transactionid)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Compares each entry's type, item and transaction through late-bound member access; returns
    ''' False for an empty queue.
    ''' </summary>
    Private Function IsInQ(ByVal QueueName As Collection, ByVal Alert_Type As AlertType, ByVal itemID As Long, ByVal transactionID As Long) As Boolean
        IsInQ = False
        For cntr = 1 To QueueName.Count
            If (QueueName.Item(cntr).Alert_type = Alert_Type And _
                QueueName.Item(cntr).itemid = itemID And _
                QueueName.Item(cntr).transactionid = transactionID) Then
                ' Its in queue already. Do not act on it.
                IsInQ = True
                Exit Function
            End If
        Next

    End Function

    Private Sub AddToQ(ByVal QueueName As Collection, ByVal Alert_Type As AlertType, ByVal itemID As Long, ByVal transactionID As Long)
        Dim myQItem As AlertEntry
        myQItem.Alert_Type = Alert_Type
        myQItem.ItemID = itemID
        myQItem.TransactionID = transactionID 'will be 0 for begin buy item auction time ending
        QueueName.Add(myQItem)
    End Sub

    ''' <summary>
    ''' Adds at most one entry per type, item and transaction combination; a duplicate is silently
    ''' ignored and raises no event. CheckAlerts runs whether or not anything was added.
    ''' </summary>
    Public Sub AddToAlertQ(ByVal Alert_Type As AlertType, ByVal itemid As Long, ByVal transactionid As Long)
        If (AlertMapping(Alert_Type) = 1) Then
            If (Not (IsInQ(HighQ, Alert_Type, itemid, transactionid))) Then
                AddToQ(HighQ, Alert_Type, itemid, transactionid)
                RaiseEvent NewHighQEvent()
            End If
        ElseIf (AlertMapping(Alert_Type) = 2) Then
            If (Not IsInQ(MediumQ, Alert_Type, itemid, transactionid)) Then
                AddToQ(MediumQ, Alert_Type, itemid, transactionid)
                RaiseEvent NewMediumQEvent()
            End If
        ElseIf (AlertMapping(Alert_Type) = 3) Then
            If (Not IsInQ(LowQ, Alert_Type, itemid, transactionid)) Then
                AddToQ(LowQ, Alert_Type, itemid, transactionid)
                RaiseEvent NewLowQEvent()
            End If
        End If
        CheckAlerts()
    End Sub
#End Region

#Region "Alerts Events"
    ''' <summary>
    ''' Each event signals that one entry was just added to the matching queue.
    ''' </summary>
    Public Event NewHighQEvent()
    Public Event NewMediumQEvent()
    Public Event NewLowQEvent()
#End Region

#Region "processing routines to perform in background thread waiting for alerts"

    Public Structure Alerts
        Dim AlertType As AlertType
        Dim AlertPriority As Integer
        Dim AlertTime As DateTime
        Dim AlertExpiry As DateTime
        Dim AlertText As String
        Dim AlertLink As String
    End Structure

    ''' <summary>
    ''' Sets Anything to True when at least one of the three queues holds an entry.
    ''' </summary>
    Public Sub CheckAlerts()
        Dim Anything As Boolean = False
        If LowQ.Count > 0 Then
            Anything = True
        End If
        If MediumQ.Count > 0 Then
            Anything = True
        End If
        If HighQ.Count > 0 Then
            Anything = True
        End If
    End Sub

#End Region

End Class
