''' <summary>
''' Keeps locally cached eBay reference data in step with version numbers published by the DalriRaWS
''' service. CheckUpdates asks the service for the latest versions and stores them in
''' [Global].NewVersions. It then reads the local Versions table into [Global].CurrentVersions and
''' reports whether any of the six numbers differ. Update must run after it, because it compares
''' those two shared structures and refreshes each out-of-date set through its own helper class.
''' UpdateVersion records a set's new number only after that set refreshes, so a failed set still
''' differs on the next check.
''' </summary>
Public Class cUpdater
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Returns True only when the service answered, both version sets were read and at least one of
    ''' the six numbers differs; False covers both "up to date" and any failure, so callers cannot
    ''' tell them apart.
    ''' </summary>
    Public Function CheckUpdates() As Boolean
        Dim NewVersions As DalriRaWS.UpdateType
        Dim ws As DalriRaWS.Service1
        Dim Success As Boolean

        ' Stays empty when EULA has no row or a null EmailAddress, and is sent to the service as
        ' is.
        Dim Email As String = ""

        Dim rs As ADODB.Recordset = New ADODB.Recordset

        rs.ActiveConnection = [Global].cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic

        Dim sql As String

        sql = "Select * from EULA"

        rs.Open(sql)

        ' Only the first EULA row is read.
        If rs.EOF = False Then
            If IsDBNull(rs.Fields("EmailAddress").Value) = False Then
                Email = rs.Fields("EmailAddress").Value
            End If
        End If

        rs.Close()

        ws = New DalriRaWS.Service1
        Success = True
        ' The web service proxy timeout is in milliseconds, so the call gives up after 10 seconds.
        ws.Timeout = 10000

        Try
            ' Any exception, including a timeout, is caught and ends in a False return below.
            NewVersions = ws.CheckUpdate(Context.ApiCredential.eBayAccount.UserName, Context.Site, Email)
        Catch ex As Exception
            Success = False
        End Try

        If Success Then
            Try
                [Global].NewVersions.CalculatedShippingVersion = NewVersions.CalculatedShippingVersion
                [Global].NewVersions.CategoriesVersion = NewVersions.CategoriesVersion
                [Global].NewVersions.ItemSpecificsVersion = NewVersions.ItemSpecificsVersion
                [Global].NewVersions.ShippingServicesVersion = NewVersions.ShippingServicesVersion
                [Global].NewVersions.ShipToLocationVersion = NewVersions.ShipToLocationVersion
                [Global].NewVersions.TemplatesVersion = NewVersions.TemplatesVersion
            Catch ex As Exception
                Success = False
            End Try
        End If

        If Success = False Then
            Return False
        End If

        ' Reuses the closed recordset for the Versions table; if that table has no row,
        ' CurrentVersions keeps whatever values it already held.
        Try
            rs.ActiveConnection = [Global].cnn
            rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            sql = "Select * from Versions"
            rs.Open(sql)

            If rs.EOF = False Then
                [Global].CurrentVersions.CategoriesVersion = cDatabase.GetVal(rs.Fields("CategoriesVersion").Value, cDatabase.OutputType.t_integer)
                [Global].CurrentVersions.TemplatesVersion = cDatabase.GetVal(rs.Fields("TemplatesVersion").Value, cDatabase.OutputType.t_integer)
                [Global].CurrentVersions.ItemSpecificsVersion = cDatabase.GetVal(rs.Fields("ItemSpecificsVersion").Value, cDatabase.OutputType.t_integer)
                [Global].CurrentVersions.ShippingServicesVersion = cDatabase.GetVal(rs.Fields("ShippingServicesVersion").Value, cDatabase.OutputType.t_integer)
                [Global].CurrentVersions.CalculatedShippingVersion = cDatabase.GetVal(rs.Fields("CalculatedShippingVersion").Value, cDatabase.OutputType.t_integer)
                [Global].CurrentVersions.ShipToLocationVersion = cDatabase.GetVal(rs.Fields("ShipToLocationVersion").Value, cDatabase.OutputType.t_integer)
            End If
            rs.Close()
        Catch ex As Exception
            Success = False
        End Try

        If Success Then
            ' Example: if all six match except TemplatesVersion (3 locally, 4 from the service),
            ' the And chain is False and True is returned.
            If [Global].CurrentVersions.CalculatedShippingVersion = [Global].NewVersions.CalculatedShippingVersion And _
            [Global].CurrentVersions.CategoriesVersion = [Global].NewVersions.CategoriesVersion And _
            [Global].CurrentVersions.ItemSpecificsVersion = [Global].NewVersions.ItemSpecificsVersion And _
            [Global].CurrentVersions.ShippingServicesVersion = [Global].NewVersions.ShippingServicesVersion And _
            [Global].CurrentVersions.ShipToLocationVersion = [Global].NewVersions.ShipToLocationVersion And _
            [Global].CurrentVersions.TemplatesVersion = [Global].NewVersions.TemplatesVersion Then
                Return False
            Else
                Return True
            End If
        Else
            Return Success
        End If

    End Function


    ''' <summary>
    ''' Needs CheckUpdates to have filled both version structures. Each of the six sets is checked
    ''' and refreshed on its own, so one failure does not stop the others; Success is reassigned in
    ''' each block before it is tested.
    ''' </summary>
    Public Sub Update()
        Dim Success As Boolean

        ' Calculated shipping packages are refreshed only when Context.Site is 0.
        If [Global].CurrentVersions.CalculatedShippingVersion <> [Global].NewVersions.CalculatedShippingVersion And Context.Site = 0 Then
            Dim cShippingPackages As New cShippingCalculator
            cShippingPackages.Context = Context
            Success = cShippingCalculator.UpdateShippingPackages
            If Success Then
                UpdateVersion("CalculatedShippingVersion", [Global].NewVersions.CalculatedShippingVersion)
            End If
        End If

        If [Global].CurrentVersions.CategoriesVersion <> [Global].NewVersions.CategoriesVersion Then
            Dim cUpdateCategories As New cUpdateCategories
            cUpdateCategories.Context = Context
            Success = cUpdateCategories.UpdateCategories()
            If Success Then
                UpdateVersion("CategoriesVersion", [Global].NewVersions.CategoriesVersion)
            End If
        End If

        ' Item specifics need two writes in order, the category data and then the attribute data;
        ' the version is recorded only when both succeed.
        If [Global].CurrentVersions.ItemSpecificsVersion <> [Global].NewVersions.ItemSpecificsVersion Then
            Dim cGetCategory2CS As New cGetCategory2CS
            cGetCategory2CS.Context = Context
            Success = cGetCategory2CS.GetCategory2CSWriteDB
            If Success Then
                Dim cGetAttributeCS As New cGetAttributeCS
                cGetAttributeCS.Context = Context
                Success = cGetAttributeCS.GetAttributeCSWriteDB
                If Success Then
                    UpdateVersion("ItemSpecificsVersion", [Global].NewVersions.ItemSpecificsVersion)
                End If
            End If
        End If

        If [Global].CurrentVersions.ShippingServicesVersion <> [Global].NewVersions.ShippingServicesVersion Then
            Dim cGeteBayDetails As New cGeteBayDetails
            cGeteBayDetails.context = Context
            Success = cGeteBayDetails.GeteBayShippingServicesWriteDB(Context.Site)
            If Success Then
                UpdateVersion("ShippingServicesVersion", [Global].NewVersions.ShippingServicesVersion)
            End If
        End If

        If [Global].CurrentVersions.ShipToLocationVersion <> [Global].NewVersions.ShipToLocationVersion Then
            Dim cShipToLocations As New cShipToLocations
            cShipToLocations.Context = Context
            Success = cShipToLocations.RefreshShipToLocations()
            If Success Then
                UpdateVersion("ShipToLocationVersion", [Global].NewVersions.ShipToLocationVersion)
            End If
        End If

        ' Templates need categories loaded, the gallery view fetched, all templates from ten years
        ' back loaded and then saved; a Nothing template array or any False step skips the version
        ' write.
        If [Global].CurrentVersions.TemplatesVersion <> [Global].NewVersions.TemplatesVersion Then
            Dim cTemplates As New cTemplates
            Success = cTemplates.LoadCategories
            If Success Then
                Success = cTemplates.getCurrentGalleryView
                If Success Then
                    Dim cb As cDatabase = New cDatabase
                    Dim ut As Date = DateAdd(DateInterval.Year, -10, Now)
                    Dim tt As DalriRaWS.TemplateType()
                    tt = cTemplates.LoadAllTemplates(ut, True)
                    If tt Is Nothing Then
                        Success = False
                    Else
                        Success = cTemplates.SaveTemplates(tt)
                    End If
                End If
            End If
            If Success Then
                UpdateVersion("TemplatesVersion", [Global].NewVersions.TemplatesVersion)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes one column of the Versions table through cDatabase's UpdateOrCreateWrite with an
    ''' empty condition. Errors are swallowed, so a failed write only shows up as the same set being
    ''' reported out of date next time. [Global].CurrentVersions is not changed here; it is
    ''' refreshed when CheckUpdates reads the table again.
    ''' </summary>
    Private Sub UpdateVersion(ByVal UpdateType As String, ByVal UpdateVersion As Integer)
        Dim cb As cDatabase = New cDatabase
        Dim RecordsAffected As Integer
        Try
            cb.UpdateInit()
            cb.UpdateAdd(UpdateType, UpdateVersion)
            RecordsAffected = cb.UpdateOrCreateWrite("Versions", "").RecordsAffected
        Catch ex As Exception

        End Try
    End Sub
End Class
