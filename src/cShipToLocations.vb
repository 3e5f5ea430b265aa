' Keeps the local lists of shipping services and ship-to locations, reading and writing them
' through the shared [Global].cnn connection. Service names come from the ShippingServices table.
' When none match, that table is refilled once through cGeteBayDetails, using the Context field,
' and the query runs again. Ship-to locations come from the DalriRaWS web service and replace the
' whole ShipLocations table.
Imports eBay.Service.Call
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk
Imports System.Math
Imports System.Web
Public Class cShipToLocations
    Public Context As ApiContext


#Region "ShipTo"

    Public Function GetShippingServices(ByVal SiteId As Integer, ByVal international As Boolean) As StringCollection

        Dim StringCol As New StringCollection

        Dim rss As ADODB.Recordset
        rss = New ADODB.Recordset
        rss.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        rss.ActiveConnection = [Global].cnn
        Dim refresh As Boolean = False

        ' Boolean.ToString gives "True" or "False", so the query compares the International column
        ' against that text.
        Dim sql As String = "Select * from ShippingServices where siteid=" & SiteId.ToString & " and International=" & international.ToString

        ' The query runs at most twice. The flag refresh turns True after one successful refetch,
        ' and a second empty result or a failed refetch leaves the loop and returns the empty
        ' collection.
        Do
            rss.Open(sql)

            If rss.EOF = False Then
                Do While rss.EOF = False

                    StringCol.Add(rss.Fields("ShippingServiceName").Value)

                    rss.MoveNext()
                Loop
                rss.Close()
                Return StringCol
            Else

                If refresh = False Then
                    Dim geteBayDetails As New cGeteBayDetails
                    geteBayDetails.context = Context
                    ' The refetch uses Context.Site, not the SiteId argument, so Context must be
                    ' assigned before an empty result reaches this point.
                    Dim success As Boolean = geteBayDetails.GeteBayShippingServicesWriteDB(Context.Site)

                    If success = True Then
                        rss.Close()
                        refresh = True
                    Else
                        Exit Do
                    End If
                Else

                    Exit Do
                End If
            End If
        Loop
        rss.Close()

        Return StringCol

    End Function

    Public Function RefreshShipToLocations() As Boolean
        Dim ws As New DalriRaWS.Service1

        Dim MirrorSetup As Boolean = False

        ' Any exception from the service call, including a timeout, returns False before the table
        ' is touched.
        ws.Timeout = 30000

        Dim ShipToLocationWebService() As DalriRaWS.ShipToLocationsType
        Try
            ShipToLocationWebService = ws.GetShipToLocations
        Catch ex As Exception
            Return False
        End Try


        Dim d As New cDatabase
        Dim loopcount As Integer = 0

        ' Existing rows are deleted only after a non-Nothing array has arrived, so a failed call
        ' leaves the old locations in place.
        If Not ShipToLocationWebService Is Nothing Then
            Dim delsql As String = "Delete * from ShipLocations"
            cnn.Execute(delsql)
        Else
            Return False
        End If

        For loopcount = 0 To UBound(ShipToLocationWebService) - 1
            With ShipToLocationWebService(loopcount)
                d.UpdateInit()
                d.UpdateAdd("GroupId", .GroupId)
                d.UpdateAdd("LocalPickupOnly", .LocalPickupOnly)
                d.UpdateAdd("MainGroup", .MainGroup)
                d.UpdateAdd("ShipMain", .ShipMain)
                d.UpdateAdd("ShipTo", .ShipTo)
                d.UpdateAdd("ShipToLocationId", .ShipToLocationId)
                d.UpdateAdd("ShipToLocationName", .ShipToLocationName)
                d.UpdateAdd("ShipToLocationText", .ShipToLocationText)
                d.UpdateAdd("SiteId", .SiteId)
                d.UpdateAdd("Worldwide", .Worldwide)

                d.CreateWrite("ShipLocations", "")
            End With
        Next
        Return True

    End Function
#End Region

End Class
