' Copies eBay My Messages into the local MyMessages table through the eBay SDK calls.
' WriteAllMessagesAlerts first runs GetAllMessageIDs, which fetches headers only and refills
' MessageIDList and AlertIDList. It then walks each list in blocks of ten, fetching full bodies
' with GetMessages or GetAlerts and writing each item through cDatabase. Context must be assigned
' before any call is built. Service errors are shown through MsgBox2 instead of being thrown, so a
' failed fetch yields Nothing and that block is skipped.
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
Imports eBay.Service.Call
Imports ADODB

Public Class cMyMessagesOld
	''' <summary>
	''' Sets the read and flagged state on the given message and alert IDs in one request, passing a
	''' folder ID of 0; a failure is shown rather than raised.
	''' </summary>
	Sub ReviseMessages(ByVal msgs As eBay.Service.Core.Soap.StringCollection, ByVal alerts As eBay.Service.Core.Soap.StringCollection, ByVal read As Boolean, ByVal flagged As Boolean)
		Try
			Dim apiCall As New ReviseMyMessagesCall(Context)
			
			Dim fId As Long = 0
			apiCall.DetailLevelList.Add(DetailLevelCodeType.ReturnHeaders)
			apiCall.ReviseMyMessages(msgs, alerts, read, flagged, fId)
			
		Catch ex As Exception
			MsgBox2.MsgBox3(ex.Message, "cMyMessages.ReviseMessages", MsgBox2.MsgType.APIError)
		End Try
	End Sub
	
	''' <summary>
	''' Writes each alert as a two-step upsert: a row holding only the key is created when none
	''' exists, then every column is updated by that same key.
	''' </summary>
	Private Sub WriteAlertsToDB(ByVal Msgs As eBay.Service.Core.Soap.MyMessagesAlertTypeCollection)
		'Write Alerts to DB
		Dim i As Integer
		Dim oConn As Recordset = New Recordset
		oConn.ActiveConnection = cnn
		oConn.CursorType = CursorTypeEnum.adOpenStatic
		Dim cDB As New cDatabase
		For i = 0 To Msgs.Count - 1
			Dim laQuery As String
			' Doubling single quotes keeps an ID that contains a quote inside the SQL string
			' literal.
			laQuery = "Select * from MyMessages where AlertAlertID='" & Replace(Msgs(i).AlertID, "'", "''") & "'"
			oConn.Open(laQuery)
			' EOF straight after Open means no row has this alert ID yet.
			If oConn.EOF Then
				cDB.UpdateInit()
				cDB.UpdateAdd("AlertAlertID", Msgs(i).AlertID)
				cDB.CreateWrite("MyMessages", "")
			End If
			' The one Recordset is reopened with the next ID's query, so it has to be closed
			' first.
			oConn.Close()
			' The update runs for new and existing rows alike, so a stub inserted just above is
			' filled in here too.
			cDB.UpdateInit()
			cDB.UpdateAdd("AlertContentType", Msgs(i).ContentType)
			' Optional dates are written only when the SDK marks them Specified; otherwise the
			' stored column keeps its earlier value.
			If Msgs(i).CreationDateSpecified Then cDB.UpdateAdd("AlertCreationDate", Msgs(i).CreationDate)
			If Msgs(i).ExpirationDateSpecified Then cDB.UpdateAdd("AlertExpirationDate", Msgs(i).ExpirationDate)
			' Unlike the dates, a missing folder is not left alone but stored as FolderID 0.
			If Msgs(i).Folder.FolderIDSpecified Then
				cDB.UpdateAdd("FolderID", Msgs(i).Folder.FolderID)
			Else
				cDB.UpdateAdd("FolderID", 0)
			End If
			cDB.UpdateAdd("AlertExternalMessageID", Msgs(i).ExternalAlertID)
			If Msgs(i).ReadSpecified Then cDB.UpdateAdd("AlertRead", Msgs(i).Read)
			If Msgs(i).ReceiveDateSpecified Then cDB.UpdateAdd("AlertReceiveDate", Msgs(i).ReceiveDate)
			cDB.UpdateAdd("AlertRecipientID", Msgs(i).RecipientUserID)
			If Msgs(i).ResponseDetails.ResponseEnabledSpecified Then cDB.UpdateAdd("AlertResponseEnabled", Msgs(i).ResponseDetails.ResponseEnabled)
			cDB.UpdateAdd("AlertResponseURL", Msgs(i).ResponseDetails.ResponseURL)
			If Msgs(i).ResponseDetails.UserResponseDateSpecified Then cDB.UpdateAdd("AlertUserResponseDate", Msgs(i).ResponseDetails.UserResponseDate)
			
			cDB.UpdateAdd("AlertSender", Msgs(i).Sender)
			cDB.UpdateAdd("AlertSubject", Msgs(i).Subject)
			cDB.UpdateAdd("AlertText", Msgs(i).Text)
			cDB.UpdateWrite("MyMessages", " AlertAlertID='" & Replace(Msgs(i).AlertID, "'", "''") & "'")
		Next
	End Sub
	
	''' <summary>
	''' Same insert-then-update pattern as WriteAlertsToDB, keyed by MessagesMessageID; new rows
	''' also get the current user's ID, and dates are stored as text.
	''' </summary>
	Private Sub WriteMessagesToDB(ByVal Msgs As eBay.Service.Core.Soap.MyMessagesMessageTypeCollection)
		Dim i As Integer
		Dim oConn As Recordset = New Recordset
		oConn.ActiveConnection = cnn
		oConn.CursorType = CursorTypeEnum.adOpenStatic
		Dim cDB As New cDatabase
		For i = 0 To Msgs.Count - 1
			Dim laQuery As String
			laQuery = "Select * from MyMessages where MessagesMessageID='" & Replace(Msgs(i).MessageID, "'", "''") & "'"
			oConn.Open(laQuery)
			If oConn.EOF Then
				cDB.UpdateInit()
				cDB.UpdateAdd("MessagesMessageID", Msgs(i).MessageID)
				' Only newly created rows are stamped with the user; the update below leaves
				' UserID unchanged on existing rows.
				cDB.UpdateAdd("UserID", CurrentUserID.ToString)
				cDB.CreateWrite("MyMessages", "")
			End If
			oConn.Close()
			cDB.UpdateInit()
			' Reference-type fields are skipped when Nothing, so a missing value keeps whatever
			' the row already holds.
			If Not Msgs(i).ContentType Is Nothing Then cDB.UpdateAdd("MessagesContentType", Msgs(i).ContentType.ToString)
			If Msgs(i).CreationDateSpecified Then cDB.UpdateAdd("MessagesCreationDate", Msgs(i).CreationDate.ToString)
			If Msgs(i).ExpirationDateSpecified Then cDB.UpdateAdd("MessagesExpirationDate", Msgs(i).ExpirationDate.ToString)
			If Not Msgs(i).ExternalMessageID Is Nothing Then cDB.UpdateAdd("MessagesExternalMessageID", Msgs(i).ExternalMessageID)
			If Msgs(i).FlaggedSpecified Then cDB.UpdateAdd("MessagesFlagged", Msgs(i).Flagged)
			If Msgs(i).ReadSpecified Then cDB.UpdateAdd("MessagesRead", Msgs(i).Read)
			If Msgs(i).ReceiveDateSpecified Then cDB.UpdateAdd("MessagesReceiveDate", Msgs(i).ReceiveDate.ToString)
			cDB.UpdateAdd("MessagesRecipientID", Msgs(i).RecipientUserID)
			If Msgs(i).ResponseDetails.ResponseEnabledSpecified Then cDB.UpdateAdd("MessagesResponseEnabled", Msgs(i).ResponseDetails.ResponseEnabled)
			If Not Msgs(i).ResponseDetails.ResponseURL Is Nothing Then cDB.UpdateAdd("MessagesResponseURL", Msgs(i).ResponseDetails.ResponseURL)
			If Msgs(i).ResponseDetails.UserResponseDateSpecified Then cDB.UpdateAdd("MessagesUserResponseDate", Msgs(i).ResponseDetails.UserResponseDate.ToString)
			
			cDB.UpdateAdd("MessagesSender", Msgs(i).Sender)
			If Not Msgs(i).SendToName Is Nothing Then cDB.UpdateAdd("MessagesSendToName", Msgs(i).SendToName)
			cDB.UpdateAdd("MessagesSubject", Msgs(i).Subject)
			cDB.UpdateAdd("MessagesText", Msgs(i).Text)
			cDB.UpdateWrite("MyMessages", " MessagesMessageID='" & Replace(Msgs(i).MessageID, "'", "''") & "'")
		Next
	End Sub
	
	Public Sub WriteAllMessagesAlerts()
		GetAllMessageIDs()
		Dim i As Integer
		' Step 10 matches the block size GetMessages takes; with 23 IDs, i is 0, 10 and 20, and
		' the last block holds 3 IDs.
		For i = 0 To MessageIDList.Count - 1 Step 10
			Dim Msgs As eBay.Service.Core.Soap.MyMessagesMessageTypeCollection
			Msgs = GetMessages(i)
			If Not Msgs Is Nothing Then WriteMessagesToDB(Msgs)
		Next
		
		Dim Alerts As eBay.Service.Core.Soap.MyMessagesAlertTypeCollection
		For i = 0 To AlertIDList.Count - 1 Step 10
			' Alerts are fetched only after all message blocks have been written.
			Alerts = Me.GetAlerts(i)
			If Not Alerts Is Nothing Then WriteAlertsToDB(Alerts)
		Next
	End Sub
	
	''' <summary>
	''' Asks only for headers, which is enough to collect every message and alert ID.
	''' </summary>
	Public Sub GetAllMessageIDs()
		Try
			Dim apiCall As New GetMyMessagesCall(Context)
			
			apiCall.DetailLevelList.Add(DetailLevelCodeType.ReturnHeaders)
			apiCall.GetMyMessages()
			
			' The lists are cleared only after the call returns, so if it throws the previous IDs
			' stay in place.
			MessageIDList.Clear()
			AlertIDList.Clear()
			
			Dim al As MyMessagesAlertType
			For Each al In apiCall.AlertList
				AlertIDList.Add(al.AlertID)
			Next
			
			Dim ms As MyMessagesMessageType
			For Each ms In apiCall.MessageList
				MessageIDList.Add(ms.MessageID)
			Next
		Catch ex As Exception
			MsgBox2.MsgBox3(ex.Message, "cMyMessages.GetAllMessageIds", MsgBox2.MsgType.APIError)
		End Try
	End Sub
	
	''' <summary>
	''' The API context every call in this class is built with.
	''' </summary>
	Public Context As ApiContext
	''' <summary>
	''' Returns the full messages for up to ten IDs from MessageIDList starting at StartIndex, or
	''' Nothing if the call fails.
	''' </summary>
	Function GetMessages(ByVal StartIndex As Object) As MyMessagesMessageTypeCollection
		Try
			Dim apiCall As New GetMyMessagesCall(Context)
			
			Dim Msgs As New StringCollection
			Dim i As Integer
			Dim Alerts As New StringCollection
			i = StartIndex
			' Stops at the end of the list or after ten IDs; StartIndex 20 with 23 IDs takes
			' indexes 20, 21 and 22.
			While i < MessageIDList.Count And i < StartIndex + 10
				Msgs.Add(MessageIDList(i))
				i += 1
			End While
			Dim fId As Long
			apiCall.DetailLevelList.Add(DetailLevelCodeType.ReturnMessages)
			' The alert collection stays empty, so only the chosen messages are requested, with
			' bodies because of ReturnMessages.
			apiCall.GetMyMessages(Alerts, Msgs, fId)
			Return apiCall.MessageList
		Catch ex As Exception
			MsgBox2.MsgBox3(ex.Message, "cMyMessages.GetMessages", MsgBox2.MsgType.APIError)
		End Try
	End Function
	
	''' <summary>
	''' Same blocking as GetMessages, but over AlertIDList; returns the alerts or Nothing on
	''' failure.
	''' </summary>
	Function GetAlerts(ByVal StartIndex As Object) As MyMessagesAlertTypeCollection
		Try
			Dim apiCall As New GetMyMessagesCall(Context)
			
			Dim msgs As New StringCollection
			Dim i As Integer
			Dim Alerts As New StringCollection
			i = StartIndex
			While i < AlertIDList.Count And i < StartIndex + 10
				msgs.Add(AlertIDList(i))
				i += 1
			End While
			Dim fId As Long
			apiCall.DetailLevelList.Add(DetailLevelCodeType.ReturnMessages)
			' Here the filled collection (named msgs, but holding alert IDs) goes first and the
			' empty one second, the reverse of GetMessages.
			apiCall.GetMyMessages(msgs, Alerts, fId)
			Return apiCall.AlertList
		Catch ex As Exception
			MsgBox2.MsgBox3(ex.Message, "cMyMessages.GetAlerts", MsgBox2.MsgType.APIError)
		End Try
	End Function
	
	''' <summary>
	''' Returns True only when the call neither throws nor reports errors; otherwise shows the first
	''' error and returns False.
	''' </summary>
	Function DeleteMyMessages(ByVal msgs As eBay.Service.Core.Soap.StringCollection, ByVal alerts As eBay.Service.Core.Soap.StringCollection) As Boolean
		Try
			Dim apiCall As New DeleteMyMessagesCall(Context)
			
			apiCall.DetailLevelList.Add(DetailLevelCodeType.ReturnMessages)
			' Alert IDs are passed before message IDs, the reverse of this function's own
			' parameter order.
			apiCall.DeleteMyMessages(alerts, msgs)
			
			If apiCall.ApiResponse.Errors.Count > 0 Then
				MsgBox2.MsgBox3(apiCall.ApiResponse.Errors.Item(0).LongMessage, "cMyMessage.DeleteMyMessages", MsgBox2.MsgType.ProgramError)
				Return False
			Else
				Return True
			End If
		Catch ex As Exception
			MsgBox2.MsgBox3(ex.Message, "cMyMessage.DeleteMyMessages", MsgBox2.MsgType.APIError)
			Return False
		End Try
	End Function
	
End Class
