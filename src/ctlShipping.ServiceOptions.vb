' Builds eBay SDK shipping option collections from this control's three domestic and three
' international service slots, and keeps the slots, insurance controls and mirror text boxes in
' step. Initialize fills each slot combo with "Not Set" followed by the site's service names and
' resets costs to "0.00", so the Get functions find parsable text and a selected location item.
' The SelectedIndexChanged handlers enable slot n+1 once slot n names a service and set the
' domestic and international check boxes, which the Get functions test before reading any slot.
' The shared startingup flag stops that enabling while controls are repopulated. Option Strict Off
' permits the late-bound sender calls and the implicit narrowing of SelectedItem to ComboListBox.
Option Strict Off
Option Explicit On

Imports eBay.Service.Core.Soap

Partial Public Class ctlShipping
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Walks the three domestic slots in order and returns one ShippingServiceOptionsType for each
    ''' slot that names a service. The result is empty unless domestic or calculated shipping is
    ''' checked and cboShipping1 is enabled. Example: slot 1 "ServiceA" with cost "4.00" and add
    ''' cost "1.50", and slot 2 "Not Set", give a single option with cost 4 and additional cost 1.5.
    ''' </summary>
    Public Function GetShippingServiceOptions() As ShippingServiceOptionsTypeCollection

        ' ship1 is filled by slot 1, and slots 2 and 3 each assign a fresh instance before filling
        ' it, so the options added to lcl never share an object.
        Dim ship1 As New ShippingServiceOptionsType
        Dim lcl As New Global.eBay.Service.Core.Soap.ShippingServiceOptionsTypeCollection
        Dim ins As InsuranceType

        If chkDomestic.Checked = True Or chkCalculated.Checked Then
            If cboShipping1.Enabled Then
                ' "Not Set" is the placeholder first item that Initialize puts in each combo, and
                ' empty text means nothing is chosen; either one leaves slot 1 out.
                If cboShipping1.Text <> "Not Set" And cboShipping1.Text <> "" Then
                    ship1.ShippingService = (cboShipping1.Text)
                    If chkCalculated.Checked = False Then
                        ship1.ShippingServiceCost = New AmountType
                        ' The cost box must hold a number, because CSng raises
                        ' InvalidCastException on text such as "" or "abc" and nothing here
                        ' catches it; Initialize seeds the box with "0.00".
                        ship1.ShippingServiceCost.Value = CSng(txtShippingCost1.Text)
                        ship1.ShippingServiceCost.currencyID = mSiteInfo.CurrencyCode
                        ' The additional cost is attached only when the box parses and is above
                        ' zero, so "0", "" or "-1" leave ShippingServiceAdditionalCost unset.
                        If IsNumeric(txtAddCost1.Text) Then
                            If CDec(txtAddCost1.Text) > 0 Then
                                ship1.ShippingServiceAdditionalCost = New AmountType
                                ship1.ShippingServiceAdditionalCost.currencyID = mSiteInfo.CurrencyCode
                                ship1.ShippingServiceAdditionalCost.Value = CSng(txtAddCost1.Text)
                            End If
                        End If
                    Else
                        ' Calculated shipping sends no flat cost, so the amount is cleared rather
                        ' than read from the text box.
                        ship1.ShippingServiceCost = Nothing
                    End If
                    ' Insurance comes from the domestic insurance controls and is attached to the
                    ' first option only. "Not Offered" attaches nothing, while "Included in P&P"
                    ' attaches a zero amount.
                    ins = GetInsuranceType(cboInsuranceOptions, txtInsuranceCost1)
                    If ins.InsuranceOption <> eBay.Service.Core.Soap.InsuranceOptionCodeType.NotOffered Then
                        ship1.ShippingInsuranceCost = ins.InsuranceCost
                    End If
                    lcl.Add(ship1)
                End If
                ' Slot 2 needs its own text to be neither "Not Set" nor empty and slot 1's text to
                ' be non-empty. It carries no insurance amount.
                If Not cboShipping2.Text = "Not Set" And Not cboShipping2.Text = "" And Not cboShipping1.Text = "" Then
                    ship1 = New ShippingServiceOptionsType
                    ship1.ShippingService = (cboShipping2.Text)
                    If chkCalculated.Checked = False Then
                        ship1.ShippingServiceCost = New AmountType
                        ship1.ShippingServiceCost.Value = CSng(txtShippingCost2.Text)
                        ship1.ShippingServiceCost.currencyID = mSiteInfo.CurrencyCode
                        If IsNumeric(txtAddCost2.Text) Then
                            If CDec(txtAddCost2.Text) > 0 Then
                                ship1.ShippingServiceAdditionalCost = New AmountType
                                ship1.ShippingServiceAdditionalCost.currencyID = mSiteInfo.CurrencyCode
                                ship1.ShippingServiceAdditionalCost.Value = CSng(txtAddCost2.Text)
                            End If
                        End If
                    Else
                        ship1.ShippingServiceCost = Nothing
                    End If
                    lcl.Add(ship1)
                End If
                ' Slot 3 follows the same pattern, gated on slot 2's text being non-empty.
                If Not cboShipping3.Text = "Not Set" And Not cboShipping3.Text = "" And Not cboShipping2.Text = "" Then
                    ship1 = New ShippingServiceOptionsType
                    ship1.ShippingService = (cboShipping3.Text)
                    If chkCalculated.Checked = False Then
                        ship1.ShippingServiceCost = New AmountType
                        ship1.ShippingServiceCost.Value = CSng(txtShippingCost3.Text)
                        ship1.ShippingServiceCost.currencyID = mSiteInfo.CurrencyCode
                        If IsNumeric(txtAddCost3.Text) Then
                            If CDec(txtAddCost3.Text) > 0 Then
                                ship1.ShippingServiceAdditionalCost = New AmountType
                                ship1.ShippingServiceAdditionalCost.currencyID = mSiteInfo.CurrencyCode
                                ship1.ShippingServiceAdditionalCost.Value = CSng(txtAddCost3.Text)
                            End If
                        End If
                    Else
                        ship1.ShippingServiceCost = Nothing
                    End If
                    lcl.Add(ship1)
                End If
            End If
        End If

        ' lcl is created up front, so callers get an empty collection rather than Nothing when no
        ' slot qualifies.
        Return lcl

    End Function
    ''' <summary>
    ''' Returns up to three InternationalShippingServiceOptionsType entries, and only when
    ''' chkInternational is checked and cboIntShipping1 is enabled. Each entry takes its ship-to
    ''' list from the matching location combo and a priority equal to its slot number. Costs follow
    ''' the domestic rules, except that under calculated shipping the cost fields are simply not
    ''' assigned.
    ''' </summary>
    Public Function GetInternationalShippingServiceOptions() As InternationalShippingServiceOptionsTypeCollection

        Dim ship1 As New InternationalShippingServiceOptionsType
        Dim lcl As New InternationalShippingServiceOptionsTypeCollection
        Dim Ins As InsuranceType

        If chkInternational.Checked Then
            If cboIntShipping1.Enabled Then
                If cboIntShipping1.Text <> "Not Set" And cboIntShipping1.Text <> "" Then
                    ship1.ShippingService = (cboIntShipping1.Text)
                    If chkCalculated.Checked = False Then
                        ship1.ShippingServiceCost = New AmountType
                        ship1.ShippingServiceCost.Value = CSng(txtIntShippingCost1.Text)
                        ship1.ShippingServiceCost.currencyID = mSiteInfo.CurrencyCode
                        If IsNumeric(txtIntAddCost1.Text) Then
                            If CDec(txtIntAddCost1.Text) > 0 Then
                                ship1.ShippingServiceAdditionalCost = New AmountType
                                ship1.ShippingServiceAdditionalCost.currencyID = mSiteInfo.CurrencyCode
                                ship1.ShippingServiceAdditionalCost.Value = CSng(txtIntAddCost1.Text)
                            End If
                        End If
                    End If
                    Ins = GetInsuranceType(cboIntInsuranceOptions, txtIntInsuranceCost1)
                    ' The ship-to list starts as an empty collection. That empty list stays when
                    ' the selected location's ItemData is not a StringCollection, as with the
                    ' "Custom" entry whose ItemData is 0.
                    ship1.ShipToLocation = New StringCollection
                    ' SelectedItem is assumed to be a ComboListBox, and its ItemData becomes the
                    ' ship-to list when it holds one. For "Worldwide" that list is a single "Worldwide" entry.
                    Dim stl As ComboListBox = cboIntLocation1.SelectedItem
                    ' ItemData is assigned by reference, so every slot that selects "Worldwide"
                    ' points at the one collection that Initialize built.
                    If TypeOf stl.ItemData Is StringCollection Then ship1.ShipToLocation = stl.ItemData
                    ' Priority records the slot order, 1 for the first slot.
                    ship1.ShippingServicePriority = 1
                    lcl.Add(ship1)
                End If
                ' Slots 2 and 3 test their own text only against "Not Set", and they test slot 1's
                ' text for emptiness.
                If Not cboIntShipping2.Text = "Not Set" And Not cboIntShipping1.Text = "" Then
                    ship1 = New InternationalShippingServiceOptionsType
                    ship1.ShippingService = (cboIntShipping2.Text)
                    If chkCalculated.Checked = False Then
                        ship1.ShippingServiceCost = New AmountType
                        ship1.ShippingServiceCost.Value = CSng(txtIntShippingCost2.Text)
                        ship1.ShippingServiceCost.currencyID = mSiteInfo.CurrencyCode
                        If IsNumeric(txtIntAddCost2.Text) Then
                            If CDec(txtIntAddCost2.Text) > 0 Then
                                ship1.ShippingServiceAdditionalCost = New AmountType
                                ship1.ShippingServiceAdditionalCost.currencyID = mSiteInfo.CurrencyCode
                                ship1.ShippingServiceAdditionalCost.Value = CSng(txtIntAddCost2.Text)
                            End If
                        End If
                    End If
                    ship1.ShipToLocation = New StringCollection
                    ' cboIntLocation2 needs a selected item, otherwise stl is Nothing and reading
                    ' ItemData raises NullReferenceException; Initialize selects index 0.
                    Dim stl As ComboListBox = cboIntLocation2.SelectedItem
                    If TypeOf stl.ItemData Is StringCollection Then ship1.ShipToLocation = stl.ItemData
                    ship1.ShippingServicePriority = 2
                    lcl.Add(ship1)
                End If
                ' Slot 3 uses the same pattern with priority 3, and its gate also checks slot 1's
                ' text rather than slot 2's.
                If Not cboIntShipping3.Text = "Not Set" And Not cboIntShipping1.Text = "" Then
                    ship1 = New InternationalShippingServiceOptionsType
                    ship1.ShippingService = (cboIntShipping3.Text)
                    If chkCalculated.Checked = False Then
                        ship1.ShippingServiceCost = New AmountType
                        ship1.ShippingServiceCost.Value = CSng(txtIntShippingCost3.Text)
                        ship1.ShippingServiceCost.currencyID = mSiteInfo.CurrencyCode
                        If IsNumeric(txtIntAddCost3.Text) Then
                            If CDec(txtIntAddCost3.Text) > 0 Then
                                ship1.ShippingServiceAdditionalCost = New AmountType
                                ship1.ShippingServiceAdditionalCost.currencyID = mSiteInfo.CurrencyCode
                                ship1.ShippingServiceAdditionalCost.Value = CSng(txtIntAddCost3.Text)
                            End If
                        End If
                    End If
                    ship1.ShipToLocation = New StringCollection
                    Dim stl As ComboListBox = cboIntLocation3.SelectedItem
                    If TypeOf stl.ItemData Is StringCollection Then ship1.ShipToLocation = stl.ItemData
                    ship1.ShippingServicePriority = 3
                    lcl.Add(ship1)
                End If
            End If
        End If

        Return lcl

    End Function
    ''' <summary>
    ''' Returns the domestic insurance box as an amount in the site currency without consulting the
    ''' insurance option combo. Unlike GetInsuranceType it does no IsNumeric check first, so
    ''' non-numeric text raises InvalidCastException.
    ''' </summary>
    Public Function GetInsurance() As AmountType

        Dim INS As New AmountType

        INS.Value = CSng(txtInsuranceCost1.Text)
        INS.currencyID = mSiteInfo.CurrencyCode

        GetInsurance = INS

    End Function
    ''' <summary>
    ''' Reads the international insurance box the same way, with the same need for numeric text.
    ''' </summary>
    Public Function GetIntInsurance() As AmountType

        Dim INS As New AmountType

        INS.Value = CSng(txtIntInsuranceCost1.Text)
        INS.currencyID = mSiteInfo.CurrencyCode

        GetIntInsurance = INS

    End Function

    ''' <summary>
    ''' Maps an insurance combo caption and its cost box to an InsuranceType. The cost starts at 0
    ''' in the site currency and takes the box value only for "Optional" or "Required", and only
    ''' when the text parses. Example: "Required" with "2.50" gives Required and 2.5, while
    ''' "Optional" with "x" gives Optional and 0. A caption that matches no case leaves
    ''' InsuranceOption at its default and the cost at 0.
    ''' </summary>
    Private Function GetInsuranceType(ByVal cbo As System.Windows.Forms.ComboBox, ByVal txtbox As System.Windows.Forms.TextBox) As InsuranceType
        Dim Ins As New InsuranceType

        With Ins
            .InsuranceCost = New AmountType
            .InsuranceCost.currencyID = mSiteInfo.CurrencyCode
            .InsuranceCost.Value = 0
        End With

        ' The captions must match the combo items exactly, with "Included in P&P" standing for
        ' IncludedInShippingHandling. GetInsuranceIndex maps the same four captions in reverse.
        Select Case cbo.Text
            Case "Not Offered"
                Ins.InsuranceOption = InsuranceOptionCodeType.NotOffered
                Ins.InsuranceCost.Value = 0
            Case "Included in P&P"
                Ins.InsuranceOption = InsuranceOptionCodeType.IncludedInShippingHandling
                Ins.InsuranceCost.Value = 0
            Case "Optional"
                Ins.InsuranceOption = InsuranceOptionCodeType.Optional
                If IsNumeric(txtbox.Text) Then
                    Ins.InsuranceCost.Value = CSng(txtbox.Text)
                End If
            Case "Required"
                Ins.InsuranceOption = InsuranceOptionCodeType.Required
                If IsNumeric(txtbox.Text) Then
                    Ins.InsuranceCost.Value = CSng(txtbox.Text)
                End If
        End Select

        Return Ins

    End Function
    ''' <summary>
    ''' Turns an InsuranceOptionCodeType name such as "Optional" into its caption and returns
    ''' cbo.FindString's result. That is the index of the first item starting with the caption, or
    ''' -1 when none does. Enum.Parse raises ArgumentException for a name that is not a member of
    ''' the enum.
    ''' </summary>
    Private Function GetInsuranceIndex(ByVal cbo As System.Windows.Forms.ComboBox, ByVal ins As String) As Integer
        Dim strItem As String

        Select Case CType([Enum].Parse(GetType(InsuranceOptionCodeType), ins), InsuranceOptionCodeType)
            Case InsuranceOptionCodeType.NotOffered
                strItem = "Not Offered"
            Case InsuranceOptionCodeType.IncludedInShippingHandling
                strItem = "Included in P&P"
            Case InsuranceOptionCodeType.Optional
                strItem = "Optional"
            Case InsuranceOptionCodeType.Required
                strItem = "Required"
        End Select
        GetInsuranceIndex = -1
        GetInsuranceIndex = cbo.FindString(strItem)

    End Function


    ''' <summary>
    ''' Mirrors the chosen service into txtShip1. With flat-rate shipping, any real service (index
    ''' above 0, past "Not Set") checks chkDomestic and going back to "Not Set" clears it; under
    ''' calculated shipping the box is left alone. Outside startup, a real choice enables slot 2's
    ''' combo and cost box. These handlers only enable, never disable.
    ''' </summary>
    Private Sub cboShipping1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShipping1.SelectedIndexChanged
        txtShip1.Text = cboShipping1.Text
        If chkCalculated.Checked = False Then
            If sender.selectedindex > 0 Then chkDomestic.Checked = True Else chkDomestic.Checked = False
        End If
        ' Returns early while startingup is set, so repopulating the combos does not unlock later
        ' slots.
        If startingup Then Exit Sub
        If cboShipping1.Text <> "Not Set" Then
            cboShipping2.Enabled = True
            txtShippingCost2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Chains slot 2 to slot 3 in the same way.
    ''' </summary>
    Private Sub cboShipping2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShipping2.SelectedIndexChanged
        txtShip2.Text = cboShipping2.Text
        If startingup Then Exit Sub
        If cboShipping2.Text <> "Not Set" Then
            cboShipping3.Enabled = True
            txtShippingCost3.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Slot 3 is the last slot, so its handler only mirrors the text.
    ''' </summary>
    Private Sub cboShipping3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShipping3.SelectedIndexChanged
        txtShip3.Text = cboShipping3.Text
    End Sub
    ''' <summary>
    ''' Sets chkInternational from the selection whether or not shipping is calculated.
    ''' GetInternationalShippingServiceOptions reads no slot while that box is clear.
    ''' </summary>
    Private Sub cboIntShipping1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboIntShipping1.SelectedIndexChanged
        txtIntShip1.Text = sender.text
        If sender.selectedindex > 0 Then chkInternational.Checked = True Else chkInternational.Checked = False
        If startingup Then Exit Sub
        If cboIntShipping1.Text <> "Not Set" Then
            cboIntShipping2.Enabled = True
            txtIntShippingCost2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Chains international slot 2 to slot 3.
    ''' </summary>
    Private Sub cboIntShipping2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboIntShipping2.SelectedIndexChanged
        txtIntShip2.Text = sender.text
        If startingup Then Exit Sub
        If cboIntShipping2.Text <> "Not Set" Then
            cboIntShipping3.Enabled = True
            txtIntShippingCost3.Enabled = True
        End If
    End Sub
    Private Sub cbointShipping3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboIntShipping3.SelectedIndexChanged
        txtIntShip3.Text = cboIntShipping3.Text
    End Sub
    ''' <summary>
    ''' Resets the control to a blank shipping setup for Context.Site. It fills the service combos,
    ''' selects "Not Set" everywhere, zeroes cost and size boxes, clears the three check boxes and
    ''' rebuilds the ship-to choices. Setting SelectedIndex fires the handlers during this call,
    ''' which copy "Not Set" into the mirror boxes.
    ''' </summary>
    Public Sub Initialize()

        Dim strtmp As String

        ' Package types and the unit radio buttons are set up only for the US site, where imperial
        ' is checked and both radios are locked.
        If Context.Site = SiteCodeType.US Then

            cboPackageType.Items.Clear()

            If Context.Site = SiteCodeType.Australia Then
                radMetric.Checked = True
                radImperial.Enabled = False
                radMetric.Enabled = False
            ElseIf Context.Site = SiteCodeType.US Then
                radImperial.Checked = True
                radImperial.Enabled = False
                radMetric.Enabled = False
            End If

            ' Each package becomes a ComboListBox that shows its name and carries its id as
            ' ItemData.
            Dim p() As cShippingCalculator.ShippingPackagesType = cShippingCalculator.GetPackages
            If Not p Is Nothing Then
                For t As Integer = 0 To UBound(p) - 1
                    cboPackageType.Items.Add(New ComboListBox(p(t).PackageName, p(t).PackageId))
                Next
                cboPackageType.SelectedIndex = 0
                txtCalcPackageType.Text = cboPackageType.Text
            End If
        End If

        cboShipping1.Items.Clear()
        cboShipping2.Items.Clear()
        cboShipping3.Items.Clear()
        cboShipping1.Items.Add("Not Set")
        cboShipping2.Items.Add("Not Set")
        cboShipping3.Items.Add("Not Set")
        txtShip1.Text = "Not Set"
        txtShip2.Text = "Not Set"
        txtShip3.Text = "Not Set"

        Dim eBayShipTo As New cShipToLocations
        eBayShipTo.Context = Context

        Dim ss As New StringCollection()
        ' The list fetched with False fills the domestic slots, and the one fetched with True
        ' below fills the international slots. Each name follows "Not Set", so index 0 stays the
        ' placeholder that the handlers test with SelectedIndex > 0.
        ss = eBayShipTo.GetShippingServices(CInt(Context.Site), False)
        For Each strtmp In ss

            cboShipping1.Items.Add(strtmp)
            cboShipping2.Items.Add(strtmp)
            cboShipping3.Items.Add(strtmp)

        Next

        ' Selecting "Not Set" fires the slot handlers. They see "Not Set" and enable no later
        ' slot, even though startingup is not raised yet.
        cboShipping1.SelectedIndex = 0
        cboShipping2.SelectedIndex = 0
        cboShipping3.SelectedIndex = 0

        cboIntShipping1.Items.Clear()
        cboIntShipping2.Items.Clear()
        cboIntShipping3.Items.Clear()
        cboIntShipping1.Items.Add("Not Set")
        cboIntShipping2.Items.Add("Not Set")
        cboIntShipping3.Items.Add("Not Set")
        txtIntShip1.Text = "Not Set"
        txtIntShip2.Text = "Not Set"
        txtIntShip3.Text = "Not Set"

        Dim eBayShipTo2 As New StringCollection

        eBayShipTo2 = eBayShipTo.GetShippingServices(CInt(Context.Site), True)
        For Each strtmp In eBayShipTo2
            cboIntShipping1.Items.Add(strtmp)
            cboIntShipping2.Items.Add(strtmp)
            cboIntShipping3.Items.Add(strtmp)
        Next

        cboIntShipping1.SelectedIndex = 0
        cboIntShipping2.SelectedIndex = 0
        cboIntShipping3.SelectedIndex = 0

        ' Cost boxes start at "0.00" so the CSng reads in the Get functions succeed before the
        ' user types anything.
        txtShippingCost1.Text = "0.00"
        txtShippingCost2.Text = "0.00"
        txtShippingCost3.Text = "0.00"
        txtIntShippingCost1.Text = "0.00"
        txtIntShippingCost2.Text = "0.00"
        txtIntShippingCost3.Text = "0.00"
        txtInsuranceCost1.Text = "0.00"
        txtIntInsuranceCost1.Text = "0.00"

        ' Selecting the first insurance entry runs the insurance handlers, which mirror its
        ' caption.
        cboInsuranceOptions.SelectedIndex = 0
        cboIntInsuranceOptions.SelectedIndex = 0

        txtWidth.Text = "0"
        txtLength.Text = "0"
        txtDepth.Text = "0"
        txtHandlingCost.Text = "0.00"
        txtWeightMajor.Text = "0"
        txtWeightMinor.Text = "0"
        txtInsuranceCost1.Text = "0.00"
        txtIntInsuranceCost1.Text = "0.00"
        txtInsOptionsCost.Text = "0.00"
        txtIntInsOptionsCost.Text = "0.00"
        txtOriginatingPostcode.Text = [Global].OriginatingPostcode

        chkCalculated.Checked = False
        chkDomestic.Checked = False
        chkInternational.Checked = False

        ' The calculated-shipping panel is shown only on the US site, which matches the package
        ' setup above.
        pnlCalculated.Visible = (Context.Site = SiteCodeType.US)

        ' startingup stays raised while the location combos are rebuilt, so the handlers that test
        ' it return early; it is lowered at the end.
        startingup = True

        ' One collection holding "Worldwide" backs the "Worldwide" item of all three location
        ' combos. "Custom" carries 0, which GetInternationalShippingServiceOptions treats as an
        ' empty ship-to list.
        Dim tmplocationlist As New StringCollection
        tmplocationlist.Add("Worldwide")

        cboIntLocation1.Items.Clear()
        cboIntLocation1.Items.Add(New ComboListBox("Worldwide", tmplocationlist))
        cboIntLocation1.Items.Add(New ComboListBox("Custom", 0))
        cboIntLocation1.SelectedIndex = 0

        cboIntLocation2.Items.Clear()
        cboIntLocation2.Items.Add(New ComboListBox("Worldwide", tmplocationlist))
        cboIntLocation2.Items.Add(New ComboListBox("Custom", 0))
        cboIntLocation2.SelectedIndex = 0

        cboIntLocation3.Items.Clear()
        cboIntLocation3.Items.Add(New ComboListBox("Worldwide", tmplocationlist))
        cboIntLocation3.Items.Add(New ComboListBox("Custom", 0))
        cboIntLocation3.SelectedIndex = 0
        startingup = False

    End Sub
    ''' <summary>
    ''' Mirrors the caption into txtInsOptions and, outside startup, enables the cost box only for
    ''' "Optional" and "Required", the options that take a price. A caption matching none leaves the
    ''' box as it was.
    ''' </summary>
    Private Sub cboInsuranceOptions_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboInsuranceOptions.SelectedIndexChanged

        txtInsOptions.Text = cboInsuranceOptions.Text
        If startingup Then Exit Sub

        Select Case cboInsuranceOptions.Text
            Case "Not Offered"
                txtInsuranceCost1.Enabled = False
            Case "Included in P&P"
                txtInsuranceCost1.Enabled = False
            Case "Optional"
                txtInsuranceCost1.Enabled = True
            Case "Required"
                txtInsuranceCost1.Enabled = True
        End Select

    End Sub
    ''' <summary>
    ''' Applies the same caption mirroring and cost-box enabling to the international insurance
    ''' controls.
    ''' </summary>
    Private Sub cboIntInsuranceOptions_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboIntInsuranceOptions.SelectedIndexChanged

        txtIntInsOptions.Text = cboIntInsuranceOptions.Text
        If startingup Then Exit Sub

        Select Case cboIntInsuranceOptions.Text
            Case "Not Offered"
                txtIntInsuranceCost1.Enabled = False
            Case "Included in P&P"
                txtIntInsuranceCost1.Enabled = False
            Case "Optional"
                txtIntInsuranceCost1.Enabled = True
            Case "Required"
                txtIntInsuranceCost1.Enabled = True
        End Select

    End Sub
    ''' <summary>
    ''' These TextChanged handlers copy each edited value into its mirror text box so the pair stays
    ''' equal. The late-bound sender.text needs Option Strict Off.
    ''' </summary>
    Private Sub txtShippingCost1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShippingCost1.TextChanged
        txtShipCost1.Text = sender.text
    End Sub
    Private Sub txtShippingCost2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShippingCost2.TextChanged
        txtShipCost2.Text = sender.text
    End Sub
    Private Sub txtShippingCost3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShippingCost3.TextChanged
        txtShipCost3.Text = sender.text
    End Sub
    Private Sub txtInsuranceCost1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInsuranceCost1.TextChanged
        txtInsOptionsCost.Text = sender.text
    End Sub
    Private Sub txtIntShippingCost1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntShippingCost1.TextChanged
        txtIntShipCost1.Text = sender.text
    End Sub
    Private Sub txtIntShippingCost2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntShippingCost2.TextChanged
        txtIntShipCost2.Text = sender.text
    End Sub
    Private Sub txtIntShippingCost3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntShippingCost3.TextChanged
        txtIntShipCost3.Text = sender.text
    End Sub
    Private Sub txtIntInsuranceCost1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntInsuranceCost1.TextChanged
        txtIntInsOptionsCost.Text = sender.text
    End Sub
    Private Sub txtWidth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWidth.TextChanged
        txtCalcW.Text = sender.text
    End Sub
    Private Sub txtLength_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLength.TextChanged
        txtCalcL.Text = sender.text
    End Sub
    Private Sub txtDepth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDepth.TextChanged
        txtCalcD.Text = sender.text
    End Sub
    Private Sub txtHandlingCost_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHandlingCost.TextChanged
        txtCalcHandlingCost.Text = sender.text
    End Sub
    ''' <summary>
    ''' Keeps chkCalcShipIrregular's check state equal to chkShippingIrregular's.
    ''' </summary>
    Private Sub chkShippingIrregular_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShippingIrregular.CheckedChanged
        chkCalcShipIrregular.Checked = sender.checked
    End Sub
End Class
