Imports Ionic.Zip
Imports LinksManagerNET
Imports ADODB
Imports System.Web
Imports DalriRa.Ebay.Types
Partial Public Class ctlShipping
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Inputs for a calculated-shipping quote. The weight is split into a whole part in WeightMajor
    ''' and a remainder in WeightMinor; the unit pair is lbs/oz or kg/g depending on which unit
    ''' radio button is checked.
    ''' </summary>
    Public Structure CalcShippingType
        Dim OriginatingPostalCode As String
        Dim PackageDepth As Integer
        Dim PackageLength As Integer
        Dim PackageWidth As Integer
        Dim PackagingHandlingCosts As Single
        Dim ShippingIrregular As Boolean
        Dim ShippingPackage As String
        Dim WeightMajor As Integer
        Dim WeightMinor As Integer
        Dim ShippingService As String
    End Structure

    ''' <summary>
    ''' Pairs an eBay insurance option code with its cost amount.
    ''' </summary>
    Private Structure InsuranceType
        Dim InsuranceOption As eBay.Service.Core.Soap.InsuranceOptionCodeType
        Dim InsuranceCost As eBay.Service.Core.Soap.AmountType
    End Structure

    ''' <summary>
    ''' A flat snapshot of the form's shipping settings. It has three domestic and three
    ''' international service slots, each with a service name, a cost and an insurance cost. The
    ''' Uses* flags record which sections apply, and CalcShipping carries the calculated-rate
    ''' inputs.
    ''' </summary>
    Public Structure ShippingDetailsType
        Dim Weight As Integer
        Dim ShippingService1 As String
        Dim ShippingService2 As String
        Dim ShippingService3 As String
        Dim ShippingServiceCost1 As Single
        Dim ShippingServiceCost2 As Single
        Dim ShippingServiceCost3 As Single
        Dim ShippingInsuranceCost1 As Single
        Dim ShippingInsuranceCost2 As Single
        Dim ShippingInsuranceCost3 As Single
        Dim InsuranceOptions As eBay.Service.Core.Soap.InsuranceOptionCodeType


        Dim IntShippingService1 As String
        Dim IntShippingService2 As String
        Dim IntShippingService3 As String
        Dim IntShippingServiceCost1 As Single
        Dim IntShippingServiceCost2 As Single
        Dim IntShippingServiceCost3 As Single
        Dim IntShippingInsuranceCost1 As Single
        Dim IntShippingInsuranceCost2 As Single
        Dim IntShippingInsuranceCost3 As Single
        Dim IntInsuranceOptions As eBay.Service.Core.Soap.InsuranceOptionCodeType

        Dim UsesCalcShipping As Boolean
        Dim UsesDomesticShipping As Boolean
        Dim UsesInternationalShipping As Boolean

        Dim CalcShipping As CalcShippingType
    End Structure

    ''' <summary>
    ''' Flags for which shipping sections (domestic, international, calculated) are in use.
    ''' </summary>
    Public Structure ShippingUsedType
        Dim Domestic As Boolean
        Dim International As Boolean
        Dim Calculated As Boolean
    End Structure

    ''' <summary>
    ''' Ignored while startingup is set, so loadFromShippingDetails can set the package index
    ''' without triggering this refresh. SelectedIndex is -1 when the combo has no selection, and
    ''' this handler exits in that case too.
    ''' </summary>
    Private Sub cboPackageType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPackageType.SelectedIndexChanged
        If startingup Then Exit Sub
        If cboPackageType.SelectedIndex < 0 Then Exit Sub
        ' The package code comes from the selected item's itemdata. The three domestic service
        ' combos are then repopulated with the services offered for that package type.
        txtCalcPackageType.Text = cShippingCalculator.GetPackageCode(CLng(cboPackageType.SelectedItem.itemdata))

        Dim s As New cShippingCalculator
        cShippingCalculator.GetShippingServicesForPackageType(cboPackageType, cboShipping1, cboShipping2, cboShipping3)

    End Sub
    ''' <summary>
    ''' Mirrors the weight fields into the calculated-shipping tab as the user types.
    ''' </summary>
    Private Sub txtWeightMajor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWeightMajor.TextChanged
        txtCalcLbs.Text = sender.text
    End Sub
    Private Sub txtWeightMinor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWeightMinor.TextChanged
        txtCalcOzs.Text = sender.text
    End Sub

    Private Sub chkCalculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCalculated.CheckedChanged

    End Sub
    ''' <summary>
    ''' Reads Context.Site, so Context must be assigned before this is called. Each call removes
    ''' whatever page currently sits at index 3 of Tabs.
    ''' </summary>
    Public Sub LoadControl()

        If Context.Site <> eBay.Service.Core.Soap.SiteCodeType.US Then Tabs.TabPages.RemoveAt(3)

    End Sub

    ''' <summary>
    ''' Shared by all three international location combos. Index 0 is the Worldwide entry, so
    ''' choosing it needs no dialog. Index 1 holds the single custom location entry.
    ''' </summary>
    Private Sub cboIntLocation1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboIntLocation1.SelectedIndexChanged, cboIntLocation2.SelectedIndexChanged, cboIntLocation3.SelectedIndexChanged
        If startingup Then Exit Sub
        If sender.selectedindex = 0 Then Exit Sub
        Dim i As String = ""
        Dim ci As ComboListBox = CType(sender.selecteditem, ComboListBox)
        ' The dialog opens empty for the "Custom" placeholder. For an existing entry, it is seeded
        ' with that entry's name, which is the comma-joined location list built in
        ' loadFromShippingDetails.
        If ci.Name = "Custom" Then i = "" Else i = ci.Name


        Dim frm As New frmShipToLocationsMini
        frm.Context = Context
        frm.initializationString = i
        frm.initialise()
        frm.ShowDialog()
        ' If the dialog is cancelled, the combo keeps the item the user clicked.
        If frm.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim x As New ComboListBox(frm.returnString, frm.returnCollection)
            ' Slot 1 holds the single custom location entry, so it is replaced rather than added
            ' to.
            ' Guards the programmatic removal and reselect so this handler does not run again.
            startingup = True
            sender.Items.RemoveAt(1)
            sender.Items.Insert(1, x)
            sender.selectedIndex = 1
            startingup = False
        End If

    End Sub

    ''' <summary>
    ''' Fills the control from an eBay ShippingDetailsType. startingup stays True throughout, so the
    ''' package-type and location handlers skip their work while values are assigned. Domestic
    ''' options are matched by position to the numbered controls on Controls(0).Controls(1).
    ''' International options are matched the same way on Controls(0).Controls(2).
    ''' </summary>
    Public Sub loadFromShippingDetails(ByVal shippingDetails As eBay.Service.Core.Soap.ShippingDetailsType)

        startingup = True
        With shippingDetails
            Dim cbo As ComboBox
            Dim i As Integer
            Dim txt As TextBox

            ' Calculated shipping is only loaded for the US site. For any other site,
            ' chkCalculated is cleared.
            If Context.Site = eBay.Service.Core.Soap.SiteCodeType.US Then
                If Not .CalculatedShippingRate Is Nothing Then

                    chkCalculated.Checked = True
                    ' A unit of exactly "lbs" selects imperial, and any other unit selects metric.
                    ' Changing the radio fires radImperial_CheckedChanged, which is not guarded by
                    ' startingup, so the unit labels update here.
                    If .CalculatedShippingRate.WeightMajor.unit = "lbs" Then radImperial.Checked = True Else radMetric.Checked = True

                    txtWidth.Text = .CalculatedShippingRate.PackageWidth.Value
                    txtLength.Text = .CalculatedShippingRate.PackageLength.Value
                    txtDepth.Text = .CalculatedShippingRate.PackageDepth.Value

                    txtHandlingCost.Text = Format(.CalculatedShippingRate.PackagingHandlingCosts.Value, "0.00")
                    chkShippingIrregular.Checked = .CalculatedShippingRate.ShippingIrregular

                    Dim found As Boolean
                    Dim packages As cShippingCalculator.ShippingPackagesType() = cShippingCalculator.GetPackages
                    found = False
                    For i = 0 To UBound(packages) - 1
                        If packages(i).PackageCode = .CalculatedShippingRate.ShippingPackage.ToString Then
                            found = True
                            Exit For
                        End If
                    Next
                    ' The index found in the GetPackages array is applied directly to
                    ' cboPackageType, so the combo's items must be in the same order as that
                    ' array. Because startingup is set, txtCalcPackageType and the service lists
                    ' are not refreshed by this selection.
                    If found Then cboPackageType.SelectedIndex = i Else cboPackageType.SelectedIndex = 0

                    txtWeightMajor.Text = .CalculatedShippingRate.WeightMajor.Value
                    txtWeightMinor.Text = .CalculatedShippingRate.WeightMinor.Value
                    txtOriginatingPostcode.Text = .CalculatedShippingRate.OriginatingPostalCode

                End If
            Else
                chkCalculated.Checked = False
            End If


            ' i now serves as the 1-based slot number for the numbered controls.
            i = 1


            If Not .ShippingServiceOptions Is Nothing Then

                For Each shipService As eBay.Service.Core.Soap.ShippingServiceOptionsType In .ShippingServiceOptions
                    ' The control name is built from the slot number; for example, the second
                    ' option maps to "cboShipping2". FindString returns -1 when no item starts
                    ' with the service name, which leaves the combo with no selection.
                    cbo = Me.Controls(0).Controls(1).Controls("cboShipping" & i)
                    cbo.SelectedIndex = cbo.FindString(shipService.ShippingService)
                    txt = Me.Controls(0).Controls(1).Controls("txtShippingCost" & i)
                    If Not shipService.ShippingServiceCost Is Nothing Then
                        txt.Text = Format(shipService.ShippingServiceCost.Value, "0.00")
                    Else
                        txt.Text = "0.00"
                    End If
                    ' Only the first domestic slot has an insurance cost box.
                    If i = 1 Then
                        txt = Me.Controls(0).Controls(1).Controls("txtInsuranceCost" & i)
                        If Not shipService.ShippingInsuranceCost Is Nothing Then
                            txt.Text = Format(shipService.ShippingInsuranceCost.Value, "0.00")
                        Else
                            txt.Text = "0.00"
                        End If
                    End If
                    txt = Me.Controls(0).Controls(1).Controls("txtAddCost" & i)
                    If Not shipService.ShippingServiceAdditionalCost Is Nothing Then
                        txt.Text = Format(shipService.ShippingServiceAdditionalCost.Value, "0.00")
                    Else
                        txt.Text = "0.00"
                    End If
                    i += 1
                Next
            End If


            If Not .InternationalShippingServiceOption Is Nothing Then
                i = 1
                For Each shipService As eBay.Service.Core.Soap.InternationalShippingServiceOptionsType In .InternationalShippingServiceOption
                    cbo = Me.Controls(0).Controls(2).Controls("cboIntShipping" & i)
                    cbo.SelectedIndex = cbo.FindString(shipService.ShippingService)
                    txt = Me.Controls(0).Controls(2).Controls("txtIntShippingCost" & i)
                    If Not shipService.ShippingServiceCost Is Nothing Then
                        txt.Text = Format(shipService.ShippingServiceCost.Value, "0.00")
                    Else
                        txt.Text = "0.00"
                    End If
                    cbo = Me.Controls(0).Controls(2).Controls("cboIntLocation" & i)
                    Dim s As String = ""
                    ' The locations are joined with commas and the trailing comma is then removed.
                    ' For example, {"US","CA"} becomes "US,CA," and then "US,CA".
                    For Each ss As String In shipService.ShipToLocation
                        s &= ss & ","
                    Next
                    s = Mid(s, 1, s.Length - 1)
                    ' Only a single "Worldwide" location maps to the fixed entry at index 0.
                    If s = "Worldwide" Then
                        cbo.SelectedIndex = 0
                    Else
                        ' Add appends to the end of the list, so the new entry lands at index 1
                        ' only when the list held just the Worldwide and custom entries before the
                        ' removal.
                        cbo.Items.RemoveAt(1)
                        cbo.Items.Add(New ComboListBox(s, shipService.ShipToLocation))
                        cbo.SelectedIndex = 1
                    End If

                    txt = Me.Controls(0).Controls(2).Controls("txtIntAddCost" & i)
                    If Not shipService.ShippingServiceAdditionalCost Is Nothing Then
                        txt.Text = Format(shipService.ShippingServiceAdditionalCost.Value, "0.00")
                    Else
                        txt.Text = "0.00"
                    End If
                    i += 1

                Next

            End If
            ' The combo index is whatever GetInsuranceIndex returns for the option's name.
            If .InsuranceOptionSpecified Then
                cboInsuranceOptions.SelectedIndex = GetInsuranceIndex(cboInsuranceOptions, .InsuranceOption.ToString)
            End If
            If Not .InternationalInsuranceDetails Is Nothing Then
                If .InternationalInsuranceDetails.InsuranceOptionSpecified Then
                    cboIntInsuranceOptions.SelectedIndex = GetInsuranceIndex(cboIntInsuranceOptions, .InternationalInsuranceDetails.InsuranceOption.ToString)
                End If
            End If
            ' A top-level InsuranceFee overwrites the first slot's insurance text that was set in
            ' the domestic loop.
            If Not .InsuranceFee Is Nothing Then
                txt = Me.Controls(0).Controls(1).Controls("txtInsuranceCost" & 1)
                txt.Text = Format(.InsuranceFee.Value, "0.00")
            End If

            ' The international insurance box is reset to 0.00 whenever details exist and is then
            ' filled only if a fee is present.
            If Not .InternationalInsuranceDetails Is Nothing Then
                txt = Me.Controls(0).Controls(2).Controls("txtIntInsuranceCost" & 1)
                txt.Text = "0.00"
                If Not .InternationalInsuranceDetails Is Nothing AndAlso Not .InternationalInsuranceDetails.InsuranceFee Is Nothing Then
                    txt.Text = Format(.InternationalInsuranceDetails.InsuranceFee.Value, "0.00")
                End If
            End If


            ' These lines only ever check the section boxes. If the first slot has nothing past
            ' index 0, the box keeps its previous state.
            If cboShipping1.SelectedIndex > 0 Then chkDomestic.Checked = True
            If cboIntShipping1.SelectedIndex > 0 Then chkInternational.Checked = True

        End With
        startingup = False
    End Sub

    Private Sub lblLength_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLength.Click

    End Sub

    ''' <summary>
    ''' Handles both unit radio buttons. The captions are rebuilt from their base text each time, so
    ''' repeated toggling never stacks unit suffixes.
    ''' </summary>
    Private Sub radImperial_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radImperial.CheckedChanged, radMetric.CheckedChanged
        lblPackageWidth.Text = "Width "
        lblLength.Text = "Length "
        lblDepth.Text = "Depth "
        If radImperial.Checked Then
            lblPackageWidth.Text &= "(in)"
            lblLength.Text &= "(in)"
            lblDepth.Text &= "(in)"
            lblLbs.Text = "lbs"
            lblOzs.Text = "oz"
            ' Label16 is the weight caption, and it follows the selected unit system.
            Label16.Text = "Weight (lbs/ozs)"
        Else
            lblPackageWidth.Text &= "(cm)"
            lblLength.Text &= "(cm)"
            lblDepth.Text &= "(cm)"
            lblLbs.Text = "kg"
            lblOzs.Text = "g"
            Label16.Text = "Weight (kg/g)"
        End If
    End Sub


End Class
