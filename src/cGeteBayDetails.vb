Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

''' <summary>
''' Site details from eBay: the shipping services into ShippingServices and eBay's names of the
''' ship-to locations into ShipLocations. context must be set before either call.
''' </summary>
Public Class cGeteBayDetails
    Public context As ApiContext

    ''' <summary>
    ''' Replaces the site's rows of ShippingServices. Returns False, with the rows untouched, when
    ''' eBay gives no services.
    ''' </summary>
    Public Function GeteBayShippingServicesWriteDB(ByVal site As SiteCodeType) As Boolean
        Dim services As ShippingServiceDetailsTypeCollection
        Try
            Dim apicall As New GeteBayDetailsCall(context)
            apicall.Site = site
            Dim names As New DetailNameCodeTypeCollection
            names.Add(DetailNameCodeType.ShippingServiceDetails)
            apicall.GeteBayDetails(names)
            services = apicall.ShippingServiceDetails
        Catch ex As Exception
            Return False
        End Try
        If services Is Nothing OrElse services.Count = 0 Then Return False

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "DELETE * FROM ShippingServices WHERE SiteId=?"
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, CInt(site)))
        cmd.Execute()

        ' The service code is stored as the name: it is what the shipping lists show and what a
        ' listing sends back as its ShippingService.
        Dim db As New cDatabase
        For Each service As ShippingServiceDetailsType In services
            db.UpdateInit()
            db.UpdateAdd("SiteId", CInt(site))
            db.UpdateAdd("ShippingServiceId", service.ShippingServiceID)
            db.UpdateAdd("ShippingServiceName", service.ShippingService)
            db.UpdateAdd("International", service.InternationalService)
            db.CreateWrite("ShippingServices", "")
        Next
        Return True
    End Function

    ''' <summary>
    ''' Gives the ship-to locations of context.Site the site's own descriptions. The grouping of
    ''' ShipLocations comes from RefreshShipToLocations; locations it does not list are left out.
    ''' </summary>
    Public Sub GeteBayDetailsShipToLocations()
        Dim apicall As New GeteBayDetailsCall(context)
        Dim names As New DetailNameCodeTypeCollection
        names.Add(DetailNameCodeType.ShippingLocationDetails)
        apicall.GeteBayDetails(names)

        For Each location As ShippingLocationDetailsType In apicall.ShippingLocationDetails
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = cnn
            cmd.CommandText = "UPDATE ShipLocations SET ShipToLocationText=? WHERE SiteId=? AND ShipToLocationName=?"
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, location.Description.Length), location.Description))
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, CInt(context.Site)))
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, location.ShippingLocation.Length), location.ShippingLocation))
            cmd.Execute()
        Next
    End Sub
End Class
