' Reads shipping package types and package-to-service pairs from the ShipPackages and
' ShipPackageServiceMapping tables over [Global].cnn, and fills form combo boxes from them.
' GetPackages is the one reader that triggers a refill: when ShipPackages is empty it calls
' UpdateShippingPackages once and reads again. UpdateShippingPackages refreshes the packages first
' and refreshes the mapping only after that succeeds. Each refresh empties its table only after
' the web service has returned an array.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Call
Imports System.Console

''' <summary>
''' Looks up package types and their shipping services in local tables, refilling those tables from
''' the DalriRaWS service.
''' </summary>
Public Class cShippingCalculator

    Public Context As ApiContext

#Region "New Shipping Structures"

    ' Replaces eBay DLL structure within the structure return from it for flat rate shipping.
    Public Structure ShippingPackagesType
        Dim PackageId As Long
        Dim PackageCode As String
        Dim PackageName As String
    End Structure
#End Region

#Region "Methods"

    ''' <summary>
    ''' Only the first matching row is read. When no ShipPackages row has the given PackageId, the
    ''' result is an empty string.
    ''' </summary>
    Public Shared Function GetPackageCode(ByVal PackageId As Long) As String
        Dim tsql As String
        tsql = "Select * from ShipPackages where PackageId=" & PackageId.ToString
        Dim rs As New ADODB.Recordset

        Dim pc As String = ""
        rs.ActiveConnection = [Global].cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        rs.Open(tsql)
        If rs.EOF Then
            pc = ""
        Else
            pc = rs.Fields("PackageCode").Value
        End If
        rs.Close()
        Return pc
    End Function
    Public Shared Function GetPackages() As ShippingPackagesType()

        Dim tsql As String = "Select * from ShipPackages"
        Dim rs As New ADODB.Recordset
        Dim ISP() As ShippingPackagesType = Nothing
        Dim Count As Integer
        rs.ActiveConnection = [Global].cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        ' MirrorTry allows a single refill. The first empty read calls UpdateShippingPackages and
        ' clears MirrorTry, so if the refilled table is still empty the second pass returns
        ' Nothing instead of looping.
        Dim MirrorTry As Boolean = True
        Dim UpdatedOK As Boolean = False
TryAgainMirror:
        rs.Open(tsql)
        Count = 0

        If rs.EOF Then
            rs.Close()
            If MirrorTry Then
                UpdatedOK = UpdateShippingPackages()
            Else
                ' This is reached only on a second pass, after a refill has been tried, so callers
                ' get Nothing rather than an empty array when no packages exist.
                Return Nothing
            End If
            MirrorTry = False
            If UpdatedOK Then
                ' The recordset was closed above, so jumping back reopens the same query against
                ' the refilled table.
                GoTo TryAgainMirror
            Else
                Return Nothing
            End If
        End If
        Do Until rs.EOF

            ReDim Preserve ISP(Count + 1)
            ISP(Count).PackageCode = rs.Fields("PackageCode").Value
            ISP(Count).PackageId = rs.Fields("PackageId").Value
            ISP(Count).PackageName = rs.Fields("PackageName").Value

            Count = Count + 1

            rs.MoveNext()
        Loop
        rs.Close()

        Return ISP
    End Function

    ''' <summary>
    ''' Fills all three service combo boxes with the same list: the services mapped in
    ''' ShipPackageServiceMapping to the package chosen in PackageCombo.
    ''' </summary>
    Public Shared Sub GetShippingServicesForPackageType(ByVal PackageCombo As ComboBox, ByRef ShippingService1 As ComboBox, ByRef ShippingService2 As ComboBox, ByRef ShippingService3 As ComboBox)
        Dim PackageId As Long

        ' SelectedItem is read late bound through its itemdata member. An item must be selected
        ' and must expose itemdata, or this line throws.
        PackageId = PackageCombo.SelectedItem.itemdata


        Dim tsql As String = "Select * from ShipPackageServiceMapping where PackageId=" & PackageId.ToString
        Dim rs As New ADODB.Recordset

        rs.ActiveConnection = [Global].cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        rs.Open(tsql)

        ShippingService1.Items.Clear()
        ShippingService2.Items.Clear()
        ShippingService3.Items.Clear()

        ' Each box starts with "Not Set", so mapped services sit from index 1 onward, and a
        ' package with no mapping leaves only that entry.
        ShippingService1.Items.Add("Not Set")
        ShippingService2.Items.Add("Not Set")
        ShippingService3.Items.Add("Not Set")
        Do Until rs.EOF
            ShippingService1.Items.Add(rs.Fields("ShippingService").Value)
            ShippingService2.Items.Add(rs.Fields("ShippingService").Value)
            ShippingService3.Items.Add(rs.Fields("ShippingService").Value)
            rs.MoveNext()
        Loop

        rs.Close()

    End Sub

    Public Shared Function UpdateShippingPackages() As Boolean

        ' Packages are refreshed before the mapping, whose rows carry a PackageId. If the mapping
        ' refresh then fails, False is returned even though ShipPackages has already been
        ' replaced.
        Dim GotPackages As Boolean = RefreshShippingPackages()
        If GotPackages = True Then

            Dim GotMapping = RefreshShippingPackageServiceMapping()
            If GotMapping = True Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    Private Shared Function RefreshShippingPackageServiceMapping() As Boolean
        Dim ws As New DalriRaWS.Service1

        Dim MirrorSetup As Boolean = False

        ws.Timeout = 30000

        ' Unlike RefreshShipToLocations, this service call is not wrapped in Try. A timeout or
        ' fault here propagates out of UpdateShippingPackages, and out of GetPackages when called
        ' from there.
        Dim ShipPackagesWebService() As DalriRaWS.ShipPackageServiceMappingType = ws.GetShipPackageServiceMapping

        Dim d As New cDatabase
        Dim loopcount As Integer = 0

        ' The table is cleared only when an array arrived. A Nothing result returns False and
        ' keeps the old mapping.
        If Not ShipPackagesWebService Is Nothing Then
            Dim delsql As String = "Delete * from ShipPackageServiceMapping"
            cnn.Execute(delsql)
        Else
            Return False
        End If

        For loopcount = 0 To UBound(ShipPackagesWebService) - 1
            With ShipPackagesWebService(loopcount)
                d.UpdateInit()
                d.UpdateAdd("PackageId", .PackageId)
                d.UpdateAdd("ShippingService", .ShippingService)
                d.CreateWrite("ShipPackageServiceMapping", "")
            End With
        Next
        Return True

    End Function

    Private Shared Function RefreshShippingPackages() As Boolean
        Dim ws As New DalriRaWS.Service1

        Dim MirrorSetup As Boolean = False

        ws.Timeout = 30000

        ' This call also has no exception handling, so a service failure propagates to the caller
        ' before any table is changed.
        Dim ShipPackagesWebService() As DalriRaWS.ShipPackagesType = ws.GetShipPackages

        Dim d As New cDatabase
        Dim loopcount As Integer = 0

        ' A Nothing result keeps the existing packages and returns False, which stops
        ' UpdateShippingPackages before the mapping is touched.
        If Not ShipPackagesWebService Is Nothing Then
            Dim delsql As String = "Delete * from ShipPackages"
            cnn.Execute(delsql)
        Else
            Return False
        End If

        For loopcount = 0 To UBound(ShipPackagesWebService) - 1
            With ShipPackagesWebService(loopcount)
                ' For every element, UpdateInit comes before its field list and CreateWrite with
                ' the table name ends it, giving one ShipPackages row per package.
                d.UpdateInit()
                d.UpdateAdd("DimensionsRequired", .DimensionsRequired)
                d.UpdateAdd("FlatRate", .FlatRate)
                d.UpdateAdd("PackageCode", .PackageCode)
                d.UpdateAdd("PackageDescription", .PackageDescription)
                d.UpdateAdd("PackageId", .PackageId)
                d.UpdateAdd("PackageMaxGirth", .PackageMaxGirth)
                d.UpdateAdd("PackageMaxHeight", .PackageMaxHeight)
                d.UpdateAdd("PackageMaxHeightText", .PackageMaxHeightText)
                d.UpdateAdd("PackageMaxLength", .PackageMaxLength)
                d.UpdateAdd("PackageMaxLengthGirth", .PackageMaxLengthGirth)
                d.UpdateAdd("PackageMaxLengthGirthText", .PackageMaxLengthGirthText)
                d.UpdateAdd("PackageMaxLengthText", .PackageMaxLengthText)
                d.UpdateAdd("PackageMaxThickness", .PackageMaxThickness)
                d.UpdateAdd("PackageMaxThicknessText", .PackageMaxThicknessText)
                d.UpdateAdd("PackageMinHeight", .PackageMinHeight)
                d.UpdateAdd("PackageMinHeightText", .PackageMinHeightText)
                d.UpdateAdd("PackageMinLength", .PackageMinLength)
                d.UpdateAdd("PackageMinLengthGirth", .PackageMinLengthGirth)
                d.UpdateAdd("PackageMinLengthGirthText", .PackageMinLengthGirthText)
                d.UpdateAdd("PackageMinLengthText", .PackageMinLengthText)
                d.UpdateAdd("PackageMinThickness", .PackageMinThickness)
                d.UpdateAdd("PackageMinThicknessText", .PackageMinThicknessText)
                d.UpdateAdd("PackageName", .PackageName)
                d.UpdateAdd("Units", .Units)
                d.CreateWrite("ShipPackages", "")
            End With
        Next
        Return True
    End Function
#End Region
End Class
