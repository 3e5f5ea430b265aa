' Lists saved listings whose schedule time has come, one row at a time, from a query over
' Schedules, ScheduleListings and tblsavedlistings. A global flag stops a second run from starting
' while one is in progress. Each due row is either pushed back a day when too late, or loaded
' through cAddItem and listed on eBay, after which the row is marked listed and fees, log entries,
' an alert and picture records are written.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Call
Public Class cScheduledListings
  Public Context As ApiContext

  Public Sub CheckScheduledItems(ByVal state As Object)
    ' Re-entry guard; the flag is cleared only after the Try block, which catches every exception
    ' from the loop.
    If ScheduleListingsInProgress = True Then Exit Sub
    ScheduleListingsInProgress = True
    Dim success As Boolean
    Dim recs As Integer
    Dim mySRec As New ADODB.Recordset
    mySRec.ActiveConnection = cnn
    mySRec.CursorType = ADODB.CursorTypeEnum.adOpenStatic
    Dim iDB As New cDatabase
    Dim sql As String = "Select * from Schedules, ScheduleListings, tblsavedlistings where Schedules.ScheduleId=ScheduleListings.ScheduleId " & _
      "and Schedules.SavedItemId=tblsavedlistings.intSavedListingId and Listed=false"
    Dim NowTime As DateTime = Now
    Dim newListingTime As DateTime

    Dim intSavedListingId As Long
    Dim ScheduleId As Long
    Dim maxDeferred As Integer
    Dim minutesLate As Integer
    Dim resultAddItemAS As cAddItem.AddItemOut
    Dim rows As Integer
    Dim listingFees As Single
    Dim objLog As cLogListing
    Try
      mySRec.Open(sql)
      Do While mySRec.EOF = False
        newListingTime = mySRec.Fields("ScheduleListings.ListingTime").Value

        ' Picks rows due within the next five minutes or already overdue; with NowTime 10:00,
        ' 10:04 qualifies and 10:06 waits.
        If newListingTime < NowTime.AddMinutes(5) Then
          intSavedListingId = mySRec.Fields("ScheduleListings.SavedItemId").Value
          ScheduleId = mySRec.Fields("ScheduleListings.ScheduleId").Value
          If IsDBNull(mySRec.Fields("MaxDelayMins").Value) = False Then
            maxDeferred = mySRec.Fields("MaxDelayMins").Value
          Else
            ' A null MaxDelayMins allows up to 120 minutes of lateness; a stored -1 turns deferral
            ' off entirely.
            maxDeferred = 120
          End If

          ' For rows still a few minutes ahead this is zero or negative, so they always go to the
          ' listing branch.
          minutesLate = DateDiff(DateInterval.Minute, newListingTime, Now)
          If minutesLate > maxDeferred And maxDeferred > -1 Then
            ' Example: scheduled 08:00, now 10:30, 150 minutes late exceeds 120, so the time
            ' becomes 08:00 the next day.
            newListingTime = DateAdd(DateInterval.Day, 1, newListingTime)
            iDB.UpdateInit()
            iDB.UpdateAdd("ListingTime", newListingTime)
            ' The update is keyed only by ScheduleId, so every ScheduleListings row of that
            ' schedule gets the new time.
            rows = iDB.UpdateWrite("ScheduleListings", "ScheduleId=" & ScheduleId).RecordsAffected
            cLog.logScheduled("Schedule Id " & ScheduleId & " Deferred until " & newListingTime.ToString)
          Else
            cLog.logScheduled("Attempting to List Schedule Id " & ScheduleId)
            Dim myListing As New cAddItem
            myListing.Context = Context
            myListing.intUserId = CurrentUserID
            success = myListing.loadListingAS(intSavedListingId, True)
            If success Then
            resultAddItemAS = myListing.listItemAS()
            ' An empty ItemID means listing failed; the row keeps Listed false and is retried, or
            ' eventually deferred, on a later run.
            If resultAddItemAS.ItemID <> "" Then
              cLog.logScheduled("Successfully Listed Schedule Id " & ScheduleId & " with ListingId " & resultAddItemAS.ItemID)
              iDB.UpdateInit()
              iDB.UpdateAdd("Listed", True)
              iDB.UpdateAdd("ListingId", resultAddItemAS.ItemID)
              iDB.UpdateAdd("ListingListTime", Now.ToString)
              recs = iDB.UpdateWrite("ScheduleListings", "ScheduleId=" & ScheduleId.ToString).RecordsAffected
              listingFees = cfees.AddFeesToDB(resultAddItemAS.ItemID, resultAddItemAS.FeeCollection)
              cLog.logScheduled("ListingId " & resultAddItemAS.ItemID & " with Fees " & mSiteInfo.CurrencyCodeString & listingFees.ToString)
              objLog = New cLogListing
              objLog.Context = Context
              objLog.LogListing(resultAddItemAS.ItemID, resultAddItemAS.Title, resultAddItemAS.Cat1, resultAddItemAS.Cat2)
              Alert.LogScheduledItem(resultAddItemAS.ItemID)
              ' Picture logging is best effort with a 10 second timeout; its errors are discarded
              ' so the row still counts as listed.
              Try
                Dim service As New DalriRaWS.Service1
                service.Timeout = 10000
                success = service.LogPicturesForListing(resultAddItemAS.ItemID, resultAddItemAS.Pictures)
              Catch err As Exception

              End Try
            End If
            Else
              cLog.logScheduled("Could not load saved listing for Schedule Id " & ScheduleId)
            End If
          End If

        End If
        ' Pauses five seconds after every row, due or not, so long schedules make a slow run.
        Threading.Thread.Sleep(5000)
        mySRec.MoveNext()

      Loop
      mySRec.Close()
    Catch ex As Exception
      ' Any exception ends the whole run; remaining rows wait for the next call.
      cLog.logScheduled("Scheduled listing run stopped at Schedule Id " & ScheduleId & ": " & ex.Message)
    Finally
      ' Closes the recordset when an exception left it open.
      If mySRec.State <> ADODB.ObjectStateEnum.adStateClosed Then mySRec.Close()
    End Try
    ScheduleListingsInProgress = False

  End Sub
End Class
