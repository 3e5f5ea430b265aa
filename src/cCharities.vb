' Keeps local charity tables in step with remote sources and reads them back for the current user.
' LoadCharitites fetches the charity list through the eBay SDK, writes each charity to
' CharitiesList and rebuilds its domain mappings. Unless that list came back as Nothing, it then
' reloads CharityDomains and then CharityRegions from a separate web service. GetMyCharities
' resolves the current user's MyCharities ids to names. All database work uses the shared
' connection cnn and the cDatabase UpdateInit, UpdateAdd, write sequence.
Imports System.Windows.Forms
Imports eBay.Service.Call
Imports System.Collections.Generic

Public Class cCharities
    Public Context As eBay.Service.Core.Sdk.ApiContext

    Public Structure ShortCharityType
        Dim CharityId As Long
        Dim CharityName As String
    End Structure

    ''' <summary>
    ''' Deletes every row from the four charity tables, ignores the row counts and always returns
    ''' True.
    ''' </summary>
    Public Shared Function ClearCharities() As Boolean
        Dim bReturn As Boolean = True
        Dim iRecordsaffected As Integer

        cnn.Execute("Delete * from CharitiesList", iRecordsaffected)
        cnn.Execute("Delete * from CharityDomainMapping", iRecordsaffected)
        cnn.Execute("Delete * from CharityDomains", iRecordsaffected)
        cnn.Execute("Delete * from CharityRegions", iRecordsaffected)

        Return bReturn
    End Function

    ''' <summary>
    ''' Runs one extra query per row to find the name; an id with no CharitiesList row gets an empty
    ''' name.
    ''' </summary>
    Public Shared Function GetMyCharities() As List(Of ShortCharityType)
        Dim rsLocal As New ADODB.Recordset
        Dim Report As ShortCharityType

        rsLocal.ActiveConnection = cnn
        rsLocal.CursorType = Global.ADODB.CursorTypeEnum.adOpenStatic
        ' CurrentUserID is concatenated without quotes, so it is compared as a number.
        rsLocal.Open("Select * from MyCharities where UserId=" & CurrentUserID)

        Dim MyCharities As New List(Of ShortCharityType)
        Do While rsLocal.EOF = False
            Report = New ShortCharityType
            Report.CharityId = rsLocal.Fields("CharityId").Value
            Report.CharityName = GetCharityNameForId(Report.CharityId)
            MyCharities.Add(Report)
            rsLocal.MoveNext()
        Loop
        rsLocal.Close()

        Return MyCharities
    End Function
    Public Shared Function GetCharityNameForId(ByVal CharityId As Long) As String
        Dim rsLocal As New ADODB.Recordset
        rsLocal.ActiveConnection = cnn
        rsLocal.CursorType = Global.ADODB.CursorTypeEnum.adOpenStatic
        ' Id is matched as quoted text, the same way LoadCharitites keys CharitiesList.
        rsLocal.Open("Select * from CharitiesList where Id='" & CharityId.ToString & "'")
        If rsLocal.EOF = False Then
            GetCharityNameForId = rsLocal.Fields("CharityName").Value
        Else
            GetCharityNameForId = ""
        End If
        rsLocal.Close()
    End Function

    ''' <summary>
    ''' If the call throws, the empty collection created first is returned, so Nothing comes back
    ''' only when the call itself returns Nothing.
    ''' </summary>
    Public Function GetCharities() As eBay.Service.Core.Soap.CharityInfoTypeCollection
        GetCharities = New eBay.Service.Core.Soap.CharityInfoTypeCollection
        Try
            Dim request As New GetCharitiesCall
            request.ApiContext = Context
            GetCharities = request.GetCharities()
        Catch ex As Exception
            'Check error 10010: Technical error, no need to log here
        End Try
    End Function
    Public Function GetUserCharityStatus() As Boolean
        Dim guser As New cGetUser
        guser.Context = Context
        Dim eBayUser As eBay.Service.Core.Soap.UserType = guser.GetUser(Context.ApiCredential.eBayAccount.UserName)

        If Not eBayUser.CharityAffiliations Is Nothing Then
            If Not eBayUser.CharityAffiliations.CharityID Is Nothing Then
                For Each cid As eBay.Service.Core.Soap.CharityIDType In eBayUser.CharityAffiliations.CharityID
                Next
            End If

        End If
    End Function

    Public Function LoadCharitites() As Boolean
        Dim db As New cDatabase
        Dim bCheck As Boolean = True
        'Make sure all 3 webservices are loaded into database, then return true

        Dim aCharityList As eBay.Service.Core.Soap.CharityInfoTypeCollection = GetCharities()
        If aCharityList Is Nothing Then
            bCheck = False
            aCharityList = New eBay.Service.Core.Soap.CharityInfoTypeCollection
        End If
        Dim aCharity As eBay.Service.Core.Soap.CharityInfoType
        For Each aCharity In aCharityList

            ' Each charity needs a fresh field set, so UpdateInit runs before that charity's
            ' UpdateAdd calls.
            db.UpdateInit()
            With aCharity
                If .CharityID IsNot Nothing Then
                    db.UpdateAdd("CharityId", .CharityID)
                Else
                    db.UpdateAdd("CharityId", "")
                End If


                db.UpdateAdd("CharityRegionSpecified", .CharityRegionSpecified)
                ' A region that is not specified is stored as 0, so the column always gets a
                ' value.
                If .CharityRegionSpecified Then
                    db.UpdateAdd("CharityRegion", .CharityRegion)
                Else
                    db.UpdateAdd("CharityRegion", 0)
                End If

                db.UpdateAdd("Id", .id)
                db.UpdateAdd("LogoURL", .LogoURL)
                db.UpdateAdd("Mission", .Mission)
                db.UpdateAdd("CharityName", .Name)
                db.UpdateAdd("SearchableString", .SearchableString)
                db.UpdateAdd("CharityStatusSpecified", .StatusSpecified)
                db.UpdateAdd("CharityStatus", .Status.ToString)

            End With

            ' The key prefers id and falls back to CharityID.
            Dim ID As String
            If aCharity.id IsNot Nothing Then
                ID = aCharity.id
            ElseIf (aCharity.CharityID IsNot Nothing) Then
                ID = aCharity.CharityID
            End If

            Dim oReturn As cDatabase.ResultType
            ' Single quotes are doubled so the key fits inside a quoted SQL literal, e.g. O'Brien
            ' becomes 'O''Brien'.
            oReturn = db.UpdateOrCreateWrite("CharitiesList", "Id='" & Replace(ID, "'", "''") & "'")

            Dim iRecordsAffected As Integer
            iRecordsAffected = oReturn.RecordsAffected
            ' Old mappings are removed first so repeated loads do not duplicate rows.
            cnn.Execute("DELETE * FROM CharityDomainMapping WHERE charityid='" & Replace(ID, "'", "''") & "'")
            Dim cdm As Integer
            ' Each domain id in CharityDomain becomes one mapping row.
            For Each cdm In aCharity.CharityDomain
                db.UpdateInit()
                db.UpdateAdd("CharityId", ID)
                db.UpdateAdd("CharityDomainId", cdm)
                oReturn = db.CreateWrite("CharityDomainMapping", "")
                iRecordsAffected = oReturn.RecordsAffected
            Next
        Next


        ' The regions load runs only if the domains load succeeded.
        If bCheck = True Then bCheck = LoadCharityDomains()
        If bCheck = True Then bCheck = LoadCharityRegions()


        Return bCheck
    End Function
    ''' <summary>
    ''' Returns False if the call throws, if it returns Nothing, or if any insert does not affect
    ''' exactly one row. The Timeout of 5000 is in milliseconds.
    ''' </summary>
    Private Function LoadCharityDomains() As Boolean
        Dim DalriRaWS As New DalriRaWS.Service1
        Dim bReturn As Boolean = True
        DalriRaWS.Timeout = 5000

        Dim aCharityDomains() As DalriRaWS.CharityDomainType = Nothing
        Try
            aCharityDomains = DalriRaWS.GetCharityDomains()
        Catch ex As Exception
            bReturn = False
        End Try

        If aCharityDomains IsNot Nothing Then
            Dim db As New cDatabase
            Dim cd As DalriRaWS.CharityDomainType
            Dim iRecordsAffected As Integer

            ' The table is cleared only after data arrives, so a failed call leaves the earlier
            ' rows in place.
            cnn.Execute("DELETE * from CharityDomains")
            For Each cd In aCharityDomains
                db.UpdateInit()
                db.UpdateAdd("SiteId", cd.SiteId)
                db.UpdateAdd("CharityDomainId", cd.DomainId)
                db.UpdateAdd("CharityDomain", cd.DomainName)
                iRecordsAffected = db.CreateWrite("CharityDomains", "").RecordsAffected
                ' A failed insert does not stop the loop, so the remaining domains are still
                ' written.
                If iRecordsAffected <> 1 Then bReturn = False

            Next
        Else
            bReturn = False
        End If
        ' The proxy is disposed on the success path and the failure path alike.
        DalriRaWS.Dispose()
        Return bReturn
    End Function
    ''' <summary>
    ''' Works like LoadCharityDomains, but fills CharityRegions with site, region id and region
    ''' name.
    ''' </summary>
    Private Function LoadCharityRegions() As Boolean
        Dim DalriRaWS As New DalriRaWS.Service1
        Dim bReturn As Boolean = True
        DalriRaWS.Timeout = 5000

        Dim acharityRegions() As DalriRaWS.CharityRegionType = Nothing
        Try
            acharityRegions = DalriRaWS.GetCharityRegions()
        Catch ex As Exception
            bReturn = False
        End Try

        If acharityRegions IsNot Nothing Then
            Dim db As New cDatabase
            Dim cd As DalriRaWS.CharityRegionType
            Dim iRecordsAffected As Integer

            ' The old regions are removed only once a result has arrived, so a failed fetch keeps
            ' the previous data.
            cnn.Execute("DELETE * from CharityRegions")
            For Each cd In acharityRegions
                db.UpdateInit()
                db.UpdateAdd("SiteId", cd.SiteId)
                db.UpdateAdd("CharityRegionId", cd.RegionId)
                db.UpdateAdd("CharityRegion", cd.Region)
                iRecordsAffected = db.CreateWrite("CharityRegions", "").RecordsAffected
                If iRecordsAffected <> 1 Then bReturn = False

            Next
        Else
            bReturn = False
        End If
        DalriRaWS.Dispose()
        Return bReturn
    End Function

End Class
