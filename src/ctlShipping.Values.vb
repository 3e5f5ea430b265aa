' Moves shipping settings between the form's controls and the data types exchanged with the eBay
' SDK. ReadAllValues turns control text into a ShippingDetailsType. Its small Get helpers map the
' "Not Set" placeholder to an empty string and non-numeric text to -1. FillValues does the reverse
' and formats costs with two decimals. The remaining functions build narrower results straight
' from the controls: the mode checkboxes, the insurance codes, a collection of up to three
' calculated services, and a CalculatedShippingRateType with sizes, weights and units. FillValues
' keeps the shared startingup flag True while it writes into the controls.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk

Partial Public Class ctlShipping
    Inherits System.Windows.Forms.UserControl

#Region "Value Return Functions"
    ''' <summary>
    ''' Maps the combo placeholder "Not Set" to an empty string; any other text, including an empty
    ''' one, passes through unchanged.
    ''' </summary>
    Private Function GetString(ByVal inval As String) As String
        Select Case inval
            Case "Not Set"
                Return ""
            Case Else
                Return inval
        End Select
    End Function

    ''' <summary>
    ''' Non-numeric text, including an empty box, yields -1 instead of throwing; numeric text is
    ''' converted implicitly to Single, so "4.5" gives 4.5 and "abc" gives -1.
    ''' </summary>
    Private Function GetCurrency(ByVal inval As String) As Single
        If IsNumeric(inval) = False Then Return -1
        Return inval
    End Function

    ''' <summary>
    ''' Same -1 rule as GetCurrency, but the implicit conversion to Integer rounds half to even, so
    ''' "7.5" becomes 8 and "6.5" becomes 6.
    ''' </summary>
    Private Function GetInteger(ByVal inval As String) As Integer
        If IsNumeric(inval) = False Then Return -1
        Return inval
    End Function

    ''' <summary>
    ''' Reads every shipping control into a new ShippingDetailsType; blank or non-numeric cost, size
    ''' and weight boxes come back as -1 rather than failing, and a "Not Set" service combo as an
    ''' empty string.
    ''' </summary>
    Function ReadAllValues() As ShippingDetailsType
        Dim ShippingDetails As New ShippingDetailsType

        'default
        With ShippingDetails
            .ShippingService1 = GetString(cboShipping1.Text)
            .ShippingService2 = GetString(cboShipping2.Text)
            .ShippingService3 = GetString(cboShipping3.Text)
            .ShippingServiceCost1 = GetCurrency(txtShippingCost1.Text)
            .ShippingServiceCost2 = GetCurrency(txtShippingCost2.Text)
            .ShippingServiceCost3 = GetCurrency(txtShippingCost3.Text)

            'international
            .IntShippingService1 = GetString(cboIntShipping1.Text)
            .IntShippingService2 = GetString(cboIntShipping2.Text)
            .IntShippingService3 = GetString(cboIntShipping3.Text)
            .IntShippingServiceCost1 = GetCurrency(txtIntShippingCost1.Text)
            .IntShippingServiceCost2 = GetCurrency(txtIntShippingCost2.Text)
            .IntShippingServiceCost3 = GetCurrency(txtIntShippingCost3.Text)

            'insurance
            .InsuranceOptions = GetInsuranceOptions()
            ' Both insurance codes come from GetInsuranceType, which is also handed the matching
            ' cost box; the costs themselves are stored separately on the next lines.
            .IntInsuranceOptions = GetIntInsuranceOptions()
            .ShippingInsuranceCost1 = GetCurrency(txtInsuranceCost1.Text)
            .IntShippingInsuranceCost1 = GetCurrency(txtIntInsuranceCost1.Text)

            'Calculated Options
            .CalcShipping.PackageWidth = GetInteger(txtWidth.Text)
            .CalcShipping.PackageLength = GetInteger(txtLength.Text)
            .CalcShipping.PackageDepth = GetInteger(txtDepth.Text)
            .CalcShipping.PackagingHandlingCosts = GetCurrency(txtHandlingCost.Text)
            .CalcShipping.ShippingIrregular = chkShippingIrregular.Checked
            ' Stores the package combo's displayed text, whereas GetCalcShippingOptions stores the
            ' code looked up from the selected item.
            .CalcShipping.ShippingPackage = cboPackageType.Text
            .CalcShipping.WeightMajor = GetInteger(txtWeightMajor.Text)
            .CalcShipping.WeightMinor = GetInteger(txtWeightMinor.Text)
            .UsesDomesticShipping = chkDomestic.Checked
            .UsesInternationalShipping = chkInternational.Checked
            .UsesCalcShipping = chkCalculated.Checked
            ' The postcode also goes through GetString, so a literal "Not Set" typed in the box
            ' would be stored as empty.
            .CalcShipping.OriginatingPostalCode = GetString(txtOriginatingPostcode.Text)
        End With

        Return ShippingDetails
    End Function

    ''' <summary>
    ''' Writes a ShippingDetailsType back into the controls; calculated-shipping fields are filled
    ''' only when Context.Site is 0, the service, cost and insurance fields on every site.
    ''' </summary>
    Sub FillValues(ByVal ShippingDetails As ShippingDetailsType)
        ' startingup is True for every control write below and is reset only on the final line.
        startingup = True

        If Context.Site = 0 Then        'us
            txtWidth.Text = ShippingDetails.CalcShipping.PackageWidth
            txtLength.Text = ShippingDetails.CalcShipping.PackageLength
            txtDepth.Text = ShippingDetails.CalcShipping.PackageDepth
            ' Costs are shown with two decimals, so 3.5 displays as 3.50 and the -1 that
            ' ReadAllValues stores for a blank box displays as -1.00.
            txtHandlingCost.Text = Format(ShippingDetails.CalcShipping.PackagingHandlingCosts, "0.00")
            chkShippingIrregular.Checked = ShippingDetails.CalcShipping.ShippingIrregular
            Dim i As Integer
            Dim found As Boolean
            ' The loop index is reused directly as the combo's SelectedIndex, so the package combo
            ' must list packages in the same order as this array.
            Dim packages() As cShippingCalculator.ShippingPackagesType = cShippingCalculator.GetPackages
            found = False
            For i = 0 To UBound(packages) - 1
                If packages(i).PackageCode = ShippingDetails.CalcShipping.ShippingPackage Then
                    found = True
                    Exit For
                End If
            Next
            ' A matching code at array position 2 selects combo item 2; when nothing matches, the
            ' first combo item is selected.
            If found Then cboPackageType.SelectedIndex = i Else cboPackageType.SelectedIndex = 0

            txtWeightMajor.Text = ShippingDetails.CalcShipping.WeightMajor
            txtWeightMinor.Text = ShippingDetails.CalcShipping.WeightMinor
        End If

        ' FindString returns -1 when no item begins with the stored name, which leaves the combo
        ' with no selection.
        cboShipping1.SelectedIndex = cboShipping1.FindString(ShippingDetails.ShippingService1)
        cboShipping2.SelectedIndex = cboShipping2.FindString(ShippingDetails.ShippingService2)
        cboShipping3.SelectedIndex = cboShipping3.FindString(ShippingDetails.ShippingService3)

        txtShippingCost1.Text = Format(ShippingDetails.ShippingServiceCost1, "0.00")
        txtShippingCost2.Text = Format(ShippingDetails.ShippingServiceCost2, "0.00")
        txtShippingCost3.Text = Format(ShippingDetails.ShippingServiceCost3, "0.00")

        ' A Nothing international service selects item 0; IIf evaluates both branches, so
        ' FindString is still called in that case, but its result is discarded.
        cboIntShipping1.SelectedIndex = IIf(Not ShippingDetails.IntShippingService1 Is Nothing, cboIntShipping1.FindString(ShippingDetails.IntShippingService1), 0)
        cboIntShipping2.SelectedIndex = IIf(Not ShippingDetails.IntShippingService2 Is Nothing, cboIntShipping2.FindString(ShippingDetails.IntShippingService2), 0)
        cboIntShipping3.SelectedIndex = IIf(Not ShippingDetails.IntShippingService3 Is Nothing, cboIntShipping3.FindString(ShippingDetails.IntShippingService3), 0)

        txtIntShippingCost1.Text = Format(ShippingDetails.IntShippingServiceCost1, "0.00")
        txtIntShippingCost2.Text = Format(ShippingDetails.IntShippingServiceCost2, "0.00")
        txtIntShippingCost3.Text = Format(ShippingDetails.IntShippingServiceCost3, "0.00")

        ' GetInsuranceIndex is passed the enum member's name, such as NotOffered, rather than its
        ' numeric value.
        cboInsuranceOptions.SelectedIndex = GetInsuranceIndex(cboInsuranceOptions, ShippingDetails.InsuranceOptions.ToString())
        cboIntInsuranceOptions.SelectedIndex = GetInsuranceIndex(cboIntInsuranceOptions, ShippingDetails.IntInsuranceOptions.ToString())
        txtInsuranceCost1.Text = Format(ShippingDetails.ShippingInsuranceCost1, "0.00")
        txtIntInsuranceCost1.Text = Format(ShippingDetails.IntShippingInsuranceCost1, "0.00")

        ' With calculated shipping off, the domestic and international boxes are checked when
        ' their first service combo has an entry past the first selected; nothing here unchecks
        ' either box.
        If ShippingDetails.UsesCalcShipping Then
            chkCalculated.Checked = ShippingDetails.UsesCalcShipping
        Else
            If cboShipping1.SelectedIndex > 0 Then chkDomestic.Checked = True           'force domestic if calced is not used
            If cboIntShipping1.SelectedIndex > 0 Then chkInternational.Checked = True           'force international if calced is not used
        End If

        txtOriginatingPostcode.Text = ShippingDetails.CalcShipping.OriginatingPostalCode
        startingup = False
    End Sub

    Function GetWeight() As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Copies control text straight into the fields, without the -1 defaulting that ReadAllValues
    ''' applies.
    ''' </summary>
    Function GetCalcShippingOptions() As CalcShippingType
        Dim resp As CalcShippingType

        resp.PackageWidth = txtWidth.Text
        resp.PackageLength = txtLength.Text
        resp.PackageDepth = txtDepth.Text
        resp.PackagingHandlingCosts = txtHandlingCost.Text
        resp.ShippingIrregular = chkShippingIrregular.Checked
        ' The package is stored as the code cShippingCalculator.GetPackageCode returns for the
        ' selected item's itemdata, read late-bound; with no item selected, SelectedItem is
        ' Nothing and this line throws.
        resp.ShippingPackage = cShippingCalculator.GetPackageCode(cboPackageType.SelectedItem.itemdata)
        resp.WeightMajor = txtWeightMajor.Text
        resp.WeightMinor = txtWeightMinor.Text
        resp.OriginatingPostalCode = txtOriginatingPostcode.Text
        Return resp
    End Function


    ''' <summary>
    ''' Snapshot of the three shipping-mode checkboxes; nothing here makes them exclusive, so all
    ''' three can be True at once.
    ''' </summary>
    Function GetShippingTypesUsed() As ShippingUsedType
        Dim x As ShippingUsedType
        x.Calculated = chkCalculated.Checked
        x.Domestic = chkDomestic.Checked
        x.International = chkInternational.Checked
        Return x
    End Function

    ''' <summary>
    ''' Only the option code from GetInsuranceType is kept; the cost it also carries is dropped
    ''' here.
    ''' </summary>
    Function GetInsuranceOptions() As InsuranceOptionCodeType
        Return GetInsuranceType(cboInsuranceOptions, txtInsuranceCost1).InsuranceOption
    End Function

    Function GetIntInsuranceOptions() As InsuranceOptionCodeType
        Return GetInsuranceType(cboIntInsuranceOptions, txtIntInsuranceCost1).InsuranceOption
    End Function

    ''' <summary>
    ''' Returns an empty collection unless calculated shipping is checked and the first service
    ''' combo is enabled. Otherwise it adds one option per domestic combo whose text is neither "Not
    ''' Set" nor empty, in combo order, so choosing services 1 and 3 yields two entries.
    ''' </summary>
    Function GetCalculatedShippingOptions() As ShippingServiceOptionsTypeCollection
        Dim CalculatedShippingOption As New ShippingServiceOptionsType
        Dim CalculatedShippingOptions As New ShippingServiceOptionsTypeCollection
        Dim Insurance As InsuranceType
        If chkCalculated.Checked AndAlso cboShipping1.Enabled Then
            If cboShipping1.Text <> "Not Set" And cboShipping1.Text <> "" Then
                ' Set the s hipping service name
                CalculatedShippingOption.ShippingService = cboShipping1.Text
                ' make sure this is non caluated
                CalculatedShippingOption.ShippingServiceCost = Nothing
                'calculate the insurance... if need be 
                Insurance = GetInsuranceType(cboInsuranceOptions, txtInsuranceCost1)
                ' Only the first option ever carries an insurance cost, and only when the
                ' insurance code is anything other than NotOffered.
                If Insurance.InsuranceOption <> InsuranceOptionCodeType.NotOffered Then CalculatedShippingOption.ShippingInsuranceCost = Insurance.InsuranceCost
                'add the shipping option to the shipping options
                CalculatedShippingOptions.Add(CalculatedShippingOption)
            End If

            ' Now the second option
            If cboShipping2.Text <> "Not Set" And cboShipping2.Text <> "" Then
                '  Set the s hipping service name
                CalculatedShippingOption = New ShippingServiceOptionsType
                ' The variable was just given a fresh instance because the collection holds a
                ' reference to the one already added; reusing it would overwrite the first entry.
                CalculatedShippingOption.ShippingService = cboShipping2.Text
                ' make sure this is non caluated
                CalculatedShippingOption.ShippingServiceCost = Nothing
                'add the shipping service to the shipping options
                CalculatedShippingOptions.Add(CalculatedShippingOption)
            End If

            ' Finally our shipping third option
            If cboShipping3.Text <> "Not Set" And cboShipping3.Text <> "" Then
                'Set the s hipping service name
                CalculatedShippingOption = New ShippingServiceOptionsType
                CalculatedShippingOption.ShippingService = cboShipping3.Text
                ' make sure this is non caluated
                CalculatedShippingOption.ShippingServiceCost = Nothing
                'add the shipping service to the shipping options
                CalculatedShippingOptions.Add(CalculatedShippingOption)
            End If
        End If
        Return CalculatedShippingOptions
    End Function

    ''' <summary>
    ''' Builds the rate request for calculated shipping from the controls; CInt and CSng throw on
    ''' blank or non-numeric text, so every size, weight and handling box must hold a number before
    ''' this is called.
    ''' </summary>
    Function getCalculatedShippingRate() As CalculatedShippingRateType
        Dim CalculatedShippingRate As New CalculatedShippingRateType
        Dim ShippingPackage As String

        'standard
        CalculatedShippingRate.PackageWidth = New MeasureType 'w
        CalculatedShippingRate.PackageLength = New MeasureType 'l
        CalculatedShippingRate.PackageDepth = New MeasureType 'd


        ' set the values
        CalculatedShippingRate.PackageWidth.Value = CInt(txtWidth.Text)
        ' CInt rounds a .5 to the nearest even integer, so a length of "10.5" becomes 10 and
        ' "11.5" becomes 12.
        CalculatedShippingRate.PackageLength.Value = CInt(txtLength.Text)
        CalculatedShippingRate.PackageDepth.Value = CInt(txtDepth.Text)
        'set the units
        If radImperial.Checked Then
            ' radImperial picks the whole unit system: English with inches, otherwise Metric with
            ' centimetres; the same test is repeated for the weight units below.
            CalculatedShippingRate.MeasurementUnit = MeasurementSystemCodeType.English
            CalculatedShippingRate.PackageWidth.measurementSystem = MeasurementSystemCodeType.English
            CalculatedShippingRate.PackageLength.measurementSystem = MeasurementSystemCodeType.English
            CalculatedShippingRate.PackageDepth.measurementSystem = MeasurementSystemCodeType.English
            CalculatedShippingRate.PackageDepth.unit = "in"
            CalculatedShippingRate.PackageLength.unit = "in"
            CalculatedShippingRate.PackageWidth.unit = "in"
        Else
            CalculatedShippingRate.MeasurementUnit = MeasurementSystemCodeType.Metric
            CalculatedShippingRate.PackageWidth.measurementSystem = MeasurementSystemCodeType.Metric
            CalculatedShippingRate.PackageLength.measurementSystem = MeasurementSystemCodeType.Metric
            CalculatedShippingRate.PackageDepth.measurementSystem = MeasurementSystemCodeType.Metric
            CalculatedShippingRate.PackageDepth.unit = "cm"
            CalculatedShippingRate.PackageLength.unit = "cm"
            CalculatedShippingRate.PackageWidth.unit = "cm"
        End If

        ' Invariant Package Info
        CalculatedShippingRate.PackagingHandlingCosts = New AmountType
        CalculatedShippingRate.PackagingHandlingCosts.Value = CSng(txtHandlingCost.Text)
        ' The currency comes from mSiteInfo, not from any control, so the handling cost is always
        ' in the site's currency.
        CalculatedShippingRate.PackagingHandlingCosts.currencyID = mSiteInfo.CurrencyCode
        CalculatedShippingRate.ShippingIrregular = chkShippingIrregular.Checked

        'massive bodge here
        ShippingPackage = cShippingCalculator.GetPackageCode(cboPackageType.SelectedItem.itemdata)
        ' Enum.Parse turns the package code string into the matching enum member; a code that
        ' names no member raises ArgumentException.
        CalculatedShippingRate.ShippingPackage = CType(ShippingPackageCodeType.Parse(GetType(ShippingPackageCodeType), ShippingPackage), ShippingPackageCodeType)

        CalculatedShippingRate.WeightMajor = New MeasureType
        CalculatedShippingRate.WeightMinor = New MeasureType
        'set units for weight
        If radImperial.Checked Then
            CalculatedShippingRate.WeightMajor.unit = "lbs"
            CalculatedShippingRate.WeightMinor.unit = "oz"
        Else
            CalculatedShippingRate.WeightMajor.unit = "kg"
            CalculatedShippingRate.WeightMinor.unit = "g"
        End If

        ' set the measurement values weight
        CalculatedShippingRate.WeightMajor.Value = CInt(txtWeightMajor.Text)
        ' Major and minor weights are separate whole numbers, for example 2 lbs and 8 oz, each
        ' rounded by CInt like the dimensions.
        CalculatedShippingRate.WeightMinor.Value = CInt(txtWeightMinor.Text)
        CalculatedShippingRate.OriginatingPostalCode = txtOriginatingPostcode.Text
        Return CalculatedShippingRate
    End Function

#End Region
End Class
