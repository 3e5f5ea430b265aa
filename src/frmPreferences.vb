' Edits a user's named listing preferences (payment methods, PayPal address, payment instructions,
' returns options, dispatch time and ship-to locations) and per-user settings such as item
' location and watermarking, stored through ADO in Preferences and the tables it links to. On
' load, the return-option combos are filled from cReturnsPolicy. LoadPreferences then lists the
' user's preference names, creating a Default one if there are none, and LoadPaymentInfo copies
' the selected preference's rows into the controls; changing the selection reruns LoadPaymentInfo.
' SaveAll, run by OK, either inserts a new preference with fresh linked rows or updates the one
' found by name, then writes the UserPreferences fields. A linked id of -1 means no row exists
' yet, and the update path creates the row when it meets one.
Imports ADODB
Public Class frmPreferences
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Must be set before the form is shown, because Load reads Context.Site for the ship-to
    ''' control and the postcode fields, and fillReturnOptionCombos hands it to cReturnsPolicy to
    ''' fetch the options.
    ''' </summary>
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' -1 means no preference was requested, so SelectInitialPreference leaves the first preference
    ''' selected.
    ''' </summary>
    Dim m_PreferenceId As Integer = -1
    ''' <summary>
    ''' Set by the caller before showing the form to pick which preference is selected once loading
    ''' finishes.
    ''' </summary>
    Public Property p_PreferenceId() As Integer
        Get
            Return m_PreferenceId
        End Get
        Set(ByVal value As Integer)
            m_PreferenceId = value
        End Set
    End Property

  ''' <summary>
  ''' Searches the name combo for the item whose itemdata equals m_PreferenceId. For example, if the
  ''' id is 12 and the items hold ids 4 and 12, index 1 is selected, which raises
  ''' SelectedIndexChanged and reloads the controls. If no item matches, the current selection is
  ''' kept.
  ''' </summary>
  Private Sub SelectInitialPreference()
    If m_PreferenceId = -1 Then Exit Sub
    Dim intNewPreferenceIndex As Integer = -1
    'Find the correct index for us.
    Dim ii As Int32
    For ii = 0 To cmbPreferenceName.Items.Count - 1
      If cmbPreferenceName.Items(ii).itemdata = m_PreferenceId Then
        intNewPreferenceIndex = ii
        Exit For
      End If
    Next
    If intNewPreferenceIndex > -1 Then
      cmbPreferenceName.SelectedIndex = intNewPreferenceIndex
    End If
  End Sub

    Private Sub frmPreferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos must be filled before LoadPaymentInfo runs, because it selects saved values
        ' by matching them against the combo items.
        Call cSkinForm.SkinForm(Me)
        fillReturnOptionCombos()
        'get current preferences and populate the form

        CtlShipToLocations.p_SiteId = CInt(Context.Site)
        CtlShipToLocations.Initialize()
        ' The originating postcode fields are shown only for the US site, but SaveAll writes the
        ' box's text whatever the site.
        lblOriginatingPostcode.Visible = (Context.Site = eBay.Service.Core.Soap.SiteCodeType.US)
        lblOriginatingPostcodeExplanation.Visible = (Context.Site = eBay.Service.Core.Soap.SiteCodeType.US)
        txtOriginatingPostcode.Visible = (Context.Site = eBay.Service.Core.Soap.SiteCodeType.US)

        ' LoadPreferences sets SelectedIndex to 0, which already raises SelectedIndexChanged and
        ' loads the first preference. The explicit LoadPaymentInfo call covers the case where the
        ' index was already 0 and no event fired.
        Call LoadPreferences()
        Call LoadPaymentInfo()
    Call SelectInitialPreference()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Each returns combo gets one ComboListBox per option, showing descriptionName and keeping
    ''' optionName as itemdata; that itemdata is what SaveAll stores and LoadPaymentInfo matches.
    ''' The cReturnsPolicy collections are read from 1 to Count.
    ''' </summary>
    Private Function fillReturnOptionCombos()
        Dim i As Integer
        Dim retpol As New cReturnsPolicy
        retpol.context = Context
        retpol.getReturnOptions()
        cboRefundType.Items.Clear()
        For i = 1 To retpol.refunds.Count
            cboRefundType.Items.Add(New ComboListBox(retpol.refunds.Item(i).descriptionName, retpol.refunds.Item(i).optionName))
        Next
        ' A combo with no options is disabled and left without a selection. SaveAll tests
        ' cboRefundType's count to decide whether refund values are written at all.
        If cboRefundType.Items.Count > 0 Then
            cboRefundType.SelectedIndex = 0
            cboRefundType.Enabled = True
        Else
            cboRefundType.Enabled = False
        End If


        cboRefundWithin.Items.Clear()
        For i = 1 To retpol.returnsWithin.Count
            cboRefundWithin.Items.Add(New ComboListBox(retpol.returnsWithin.Item(i).descriptionName, retpol.returnsWithin.Item(i).optionName))
        Next
        If cboRefundWithin.Items.Count > 0 Then
            cboRefundWithin.SelectedIndex = 0
            cboRefundWithin.Enabled = True
        Else
            cboRefundWithin.Enabled = False
        End If

        cboReturnsAccepted.Items.Clear()
        For i = 1 To retpol.returns.Count
            cboReturnsAccepted.Items.Add(New ComboListBox(retpol.returns.Item(i).descriptionName, retpol.returns.Item(i).optionName))
        Next
        If cboReturnsAccepted.Items.Count > 0 Then
            cboReturnsAccepted.SelectedIndex = 0
            cboReturnsAccepted.Enabled = True
        Else
            cboReturnsAccepted.Enabled = False
        End If

        cboReturnPostageBy.Items.Clear()
        For i = 1 To retpol.shippingCostPaidBy.Count
            cboReturnPostageBy.Items.Add(New ComboListBox(retpol.shippingCostPaidBy.Item(i).descriptionName, retpol.shippingCostPaidBy.Item(i).optionName))
        Next
        If cboReturnPostageBy.Items.Count > 0 Then
            cboReturnPostageBy.SelectedIndex = 0
            cboReturnPostageBy.Enabled = True
        Else
            cboReturnPostageBy.Enabled = False
        End If


        cboDispatchTimeMax.Items.Clear()
        ' Each display text equals its value, so FindStringExact on the policy maximum's text
        ' finds the matching entry: a maximum of 10 finds "10" at index 9.
        For i = 1 To 31
            cboDispatchTimeMax.Items.Add(New ComboListBox(i.ToString, i))
        Next
        ' FindStringExact returns -1 when the policy's maximum is not in 1..31, which leaves
        ' nothing selected. SaveAll falls back to 3 days in that case.
        cboDispatchTimeMax.SelectedIndex = cboDispatchTimeMax.FindStringExact(retpol.getMaxShippingTime().ToString)
    End Function


    ''' <summary>
    ''' Saves the preference named in cmbPreferenceName for CurrentUSerID, then the per-user
    ''' settings, and closes with OK. The early exit on a missing PayPal address leaves the form
    ''' open and writes nothing.
    ''' </summary>
    Private Sub SaveAll()
        If chkPaypal.Checked = True AndAlso txtPayPalemail.Text = "" Then
            MsgBox2.MsgBoxA("Please enter Paypal email address")
            txtPayPalemail.Focus()
            Exit Sub
        End If

        Dim c As cDatabase
        Dim rs As ADODB.Recordset
        Dim sql As String
        Dim rs2 As New ADODB.Recordset
        rs2.ActiveConnection = cnn
        rs2.CursorType = CursorTypeEnum.adOpenStatic
        ' Single quotes in the name are doubled for the SQL literal, so Bob's becomes 'Bob''s'.
        ' Whether a row is found decides between the insert branch and the update branch.
        sql = "Select * from Preferences where Preferences.userid=" & CurrentUSerID.ToString & " AND Preferences.PreferenceName='" & cmbPreferenceName.Text.Replace("'", "''") & "'"
        rs2.Open(sql)
        Dim PaymentID As Long
        Dim PaypalID As Long
        Dim returnspolicyid As Long
        Dim paymentinstructionsid As Long
        Dim PostToLocationsId As Long
        Dim PostingServiceId As Long
        Dim ReturnsPolicy As cReturnsPolicy
        Dim Currpaymentid As Integer
        Dim Currreturnspolicyid As Integer
        Dim Currpaymentinstructionsid As Integer
        Dim CurrPosttoLocationsId As Integer
        Dim CurrPaypalId As Integer
        Dim CurrPreferenceId As Integer
        Dim status As Object
        Dim writeResult As cDatabase.ResultType
        ' No preference of this name exists yet, so the returns policy, payment instructions and
        ' payments rows are inserted first. Their new ids are then written into the new
        ' Preferences row.
        If rs2.EOF Then
            rs2.Close()


            'create all the entries

            sql = "INSERT INTO ReturnsPolicy ([ReturnsPolicy]) VALUES('" & removebadchars(txtReturnsPolicy.Text) & "')"
            cnn.Execute(sql, status)
            returnspolicyid = GetLastEntry("ReturnsPolicy", "ReturnsPolicyID")

            sql = "INSERT INTO PaymentInstructions ([PaymentInstructions]) VALUES('" & removebadchars(txtPaymentInstructions.Text) & "')"
            cnn.Execute(sql, status)
            paymentinstructionsid = GetLastEntry("PaymentInstructions", "PaymentInstructionsID")

            'create payment
            sql = "INSERT INTO Payments ([Paypal],[PostalOrder_BankersDraft],[PersonalCheque],[OtherSeeDescription],[CreditCards],[MoneyXferAtCheckout],[Escrow]) VALUES (" & chkPaypal.Checked & "," & chkPostalorder.Checked & "," & chkPersonalCheque.Checked & "," & chkOther.Checked & "," & chkCreditCards.Checked & "," & chkMoneyXferAtCheckout.Checked & "," & chkEscrow.Checked & ")"
            cnn.Execute(sql, status)

            PaymentID = GetLastEntry("Payments", "PaymentID")

            ' -1 is stored when PayPal is unchecked, which LoadPaymentInfo's join on paypalid then
            ' fails to match.
            PaypalID = -1

            If chkPaypal.Checked Then
                sql = "insert into Paypal ([EMailAddress]) VALUES ('" & txtPayPalemail.Text.Replace("'", "''") & "')"
                cnn.Execute(sql, status)
                PaypalID = GetLastEntry("Paypal", "PaypalID")
            End If


            ' Falls back to 3 days when no dispatch entry is selected. A selected "7" puts 7
            ' unquoted into the MaxDispatch column.
            Dim MaxDispatchValue As Object = 3
            If Not cboDispatchTimeMax.SelectedItem Is Nothing Then MaxDispatchValue = cboDispatchTimeMax.SelectedItem.itemdata

            ' When the refund combos have no options, RefundType, ReturnsWithin and
            ' ReturnShippingPaidBy are written as empty strings instead of being read from their
            ' empty combos.
            If cboRefundType.Items.Count > 0 Then

                sql = "INSERT INTO Preferences ([PreferenceName],[UserID],[ShipToLocations],[PaymentInstructionsID],[ReturnsPolicyID],[PaymentID],[ReturnsAccepted],[RefundType],[ReturnsWithin],[ReturnShippingPaidBy],[MaxDispatch],[PaypalID]) VALUES " & _
                      "(" & _
                      "'" & cmbPreferenceName.Text.Replace("'", "''") & "'," & _
                      CurrentUSerID.ToString() & "," & _
                      "'" & CtlShipToLocations.ReturnValuesAsString() & "'," & _
                      paymentinstructionsid.ToString() & "," & _
                      returnspolicyid.ToString() & "," & _
                      PaymentID.ToString() & "," & _
                      "'" & cboReturnsAccepted.SelectedItem.itemdata & "'," & _
                      "'" & cboRefundType.SelectedItem.itemdata & "'," & _
                      "'" & cboRefundWithin.SelectedItem.itemdata & "'," & _
                      "'" & cboReturnPostageBy.SelectedItem.itemdata & "'," & _
                      MaxDispatchValue & "," & _
                       PaypalID.ToString() & _
                      ")"
                cnn.Execute(sql, status)
            Else

                sql = "INSERT INTO Preferences ([PreferenceName],[UserID],[ShipToLocations],[PaymentInstructionsID],[ReturnsPolicyID],[PaymentID],[ReturnsAccepted],[RefundType],[ReturnsWithin],[ReturnShippingPaidBy],[MaxDispatch],[PaypalID]) VALUES " & _
                      "(" & _
                      "'" & cmbPreferenceName.Text.Replace("'", "''") & "'," & _
                      CurrentUSerID.ToString() & "," & _
                      "'" & CtlShipToLocations.ReturnValuesAsString() & "'," & _
                      paymentinstructionsid.ToString() & "," & _
                      returnspolicyid.ToString() & "," & _
                      PaymentID.ToString() & "," & _
                      "'" & cboReturnsAccepted.SelectedItem.itemdata & "'," & _
                      "''," & _
                      "''," & _
                      "''," & _
                      MaxDispatchValue & "," & _
                       PaypalID.ToString() & _
                      ")"
                cnn.Execute(sql, status)
            End If

        Else
            ' The current row's linked ids are read before closing the recordset. Each id that is
            ' -1 is replaced below by a newly inserted row's id.
            Currpaymentid = CInt(rs2.Fields("PaymentID").Value)
            Currreturnspolicyid = CInt(rs2.Fields("ReturnsPolicyID").Value)
            Currpaymentinstructionsid = CInt(rs2.Fields("PaymentInstructionsID").Value)
            CurrPosttoLocationsId = CInt(rs2.Fields("PostToLocationsID").Value)
            CurrPaypalId = CInt(rs2.Fields("PaypalID").Value)
            CurrPreferenceId = CInt(rs2.Fields("Preferenceid").Value)
            ' Copies the id into CurrPrefId, which is declared outside this file, so it reflects
            ' the preference just saved.
            CurrPrefId = CurrPreferenceId
            rs2.Close()


            'update all the entries

            If Currreturnspolicyid = -1 Then
                sql = "INSERT INTO ReturnsPolicy ([ReturnsPolicy]) VALUES('" & removebadchars(txtReturnsPolicy.Text) & "')"
                cnn.Execute(sql, status)
                Currreturnspolicyid = GetLastEntry("ReturnsPolicy", "ReturnsPolicyID")
            Else

                ' The existing returns policy text is overwritten in place, keeping its id.
                sql = "UPDATE ReturnsPolicy set ReturnsPolicy='" & removebadchars(txtReturnsPolicy.Text) & "' WHERE returnspolicyid=" & Currreturnspolicyid.ToString
                cnn.Execute(sql, status)
            End If

            If Currpaymentinstructionsid = -1 Then
                sql = "INSERT INTO PaymentInstructions ([PaymentInstructions]) VALUES('" & removebadchars(txtPaymentInstructions.Text) & "')"
                cnn.Execute(sql, status)
                Currpaymentinstructionsid = GetLastEntry("PaymentInstructions", "PaymentInstructionsID")
            Else

                sql = "UPDATE PaymentInstructions set PaymentInstructions='" & removebadchars(txtPaymentInstructions.Text) & "' WHERE PaymentInstructionsid=" & Currpaymentinstructionsid.ToString



                cnn.Execute(sql, status)
            End If


            ' Payments are created only when the preference has none yet; otherwise the seven
            ' flags are rewritten on the existing row with the same True/False text.
            If Currpaymentid = -1 Then
                'create payment
                sql = "INSERT INTO Payments ([Paypal],[PostalOrder_BankersDraft],[PersonalCheque],[OtherSeeDescription],[CreditCards],[MoneyXferAtCheckout],[Escrow]) VALUES (" & chkPaypal.Checked & "," & chkPostalorder.Checked & "," & chkPersonalCheque.Checked & "," & chkOther.Checked & "," & chkCreditCards.Checked & "," & chkMoneyXferAtCheckout.Checked & "," & chkEscrow.Checked & ")"
                cnn.Execute(sql, status)

                Currpaymentid = GetLastEntry("Payments", "PaymentID")
            Else
                'update paymnt entry

                sql = "update Payments set Paypal=" & chkPaypal.Checked & ",PostalOrder_BankersDraft=" & chkPostalorder.Checked & ",PersonalCheque=" & chkPersonalCheque.Checked & ",OtherSeeDescription=" & chkOther.Checked & ",CreditCards=" & chkCreditCards.Checked & ",MoneyXferAtCheckout=" & chkMoneyXferAtCheckout.Checked & ",Escrow=" & chkEscrow.Checked & " where paymentid=" & Currpaymentid.ToString
                cnn.Execute(sql, status)
            End If

            'update paypal

            If chkPaypal.Checked Then
                If CurrPaypalId = -1 Then
                    sql = "insert into Paypal ([EMailAddress],[UserID],[UserName],[Password]) VALUES ('" & removebadchars(txtPayPalemail.Text) & "'," & CurrentUSerID.ToString & ",'','')"
                    cnn.Execute(sql, status)
                    CurrPaypalId = GetLastEntry("Paypal", "PaypalID")
                Else
                    sql = "update Paypal set EMailAddress='" & removebadchars(txtPayPalemail.Text) & "' where paypalid=" & CurrPaypalId.ToString
                    cnn.Execute(sql, status)
                End If
            End If

            'update preferences


            sql = "Update Preferences set PostToLocationsID=" & CurrPosttoLocationsId.ToString & _
                  ",ShipToLocations='" & CtlShipToLocations.ReturnValuesAsString() & "'" & _
                  ",PaymentInstructionsID=" & Currpaymentinstructionsid.ToString & _
                  ",ReturnsPolicyID=" & Currreturnspolicyid.ToString & _
                  ",PaymentID=" & Currpaymentid.ToString & _
                  ",PaypalID=" & CurrPaypalId.ToString & _
                  " where Userid=" & CurrentUSerID.ToString & " and Preferenceid = " & CurrPreferenceId.ToString
            CurrPrefId = CurrPreferenceId

            ' In this path the dispatch time is not written to the Preferences row. The returns
            ' options are written by the command below, and they and the dispatch time also go to
            ' cReturnsPolicy.
            cnn.Execute(sql, status)
            ' Values are collected in the same order as the ? markers in the command text. The
            ' preference id is appended last to fill the WHERE marker.
            Dim ReturnsValues As New List(Of String)(New String() {cboReturnsAccepted.SelectedItem.itemdata})
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = cnn
            cmd.CommandText = "Update Preferences set ReturnsAccepted=? where Preferenceid=?"
            ' The longer statement is used only when refund options exist, adding three values
            ' after ReturnsAccepted, for four text parameters in total.
            If cboRefundType.Items.Count > 0 Then
                cmd.CommandText = "Update Preferences set ReturnsAccepted=?,RefundType=?,ReturnsWithin=?,ReturnShippingPaidBy=? where Preferenceid=?"
                ReturnsValues.AddRange(New String() {cboRefundType.SelectedItem.itemdata, cboRefundWithin.SelectedItem.itemdata, cboReturnPostageBy.SelectedItem.itemdata})
            End If
            For Each ReturnsValue As String In ReturnsValues
                ' The size is at least 1, so an empty value still gets a positive length:
                ' "ReturnsAccepted" gives size 15 and "" gives size 1.
                cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, ReturnsValue.Length), ReturnsValue))
            Next
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 0, CurrPreferenceId))
            cmd.Execute()

            'save this specific user info to the returns policy table also
            ReturnsPolicy = New DalriRa.cReturnsPolicy
            ReturnsPolicy.ReturnsAccepted = cboReturnsAccepted.SelectedItem.itemdata
            If cboRefundType.Items.Count > 0 Then
                ReturnsPolicy.RefundType = cboRefundType.SelectedItem.itemdata
                ReturnsPolicy.ReturnWithin = cboRefundWithin.SelectedItem.itemdata
                ReturnsPolicy.ReturnShippingPaidBy = cboReturnPostageBy.SelectedItem.itemdata
            End If
            ' Uses the same 3-day fallback as the insert branch when no dispatch entry is
            ' selected.
            If cboDispatchTimeMax.SelectedItem Is Nothing Then
                ReturnsPolicy.MaxDispatch = 3
            Else
                ReturnsPolicy.MaxDispatch = cboDispatchTimeMax.SelectedItem.itemdata
            End If
            ReturnsPolicy.savePolicy()

        End If

        c = New DalriRa.cDatabase

        ' The sender address is written only when the box has text, so emptying it leaves the
        ' stored value as it was.
        If txtPostalReturnAddress.Text <> "" Then
            c.UpdateInit()
            c.UpdateAdd("SenderAddress", txtPostalReturnAddress.Text)
            writeResult = c.UpdateWrite("UserPreferences", "UserID=" & CurrentUSerID.ToString)
            ' No row was updated, so the user has no UserPreferences row yet. UserId is added to
            ' the fields already staged and CreateWrite inserts them as a new row.
            If writeResult.RecordsAffected = 0 Then
                c.UpdateAdd("UserId", CurrentUSerID.ToString)
                c.CreateWrite("UserPreferences", "")
            End If
        End If

        ' The originating postcode is always written, even when empty or hidden for non-US sites,
        ' using the same update-then-create pattern.
        c.UpdateInit()
        c.UpdateAdd("OriginatingPostcode", txtOriginatingPostcode.Text)
        writeResult = c.UpdateWrite("UserPreferences", "UserID=" & CurrentUSerID.ToString)
        If writeResult.RecordsAffected = 0 Then
            c.UpdateAdd("UserId", CurrentUSerID.ToString)
            c.CreateWrite("UserPreferences", "")
        End If


        If txtItemLocation.Text <> "" Then
            c.UpdateInit()
            c.UpdateAdd("ItemLocation", txtItemLocation.Text)
            writeResult = c.UpdateWrite("UserPreferences", "UserID=" & CurrentUSerID.ToString)
            If writeResult.RecordsAffected = 0 Then
                c.UpdateAdd("UserId", CurrentUSerID.ToString)
                c.CreateWrite("UserPreferences", "")
            End If

        End If

        ' Unlike the fields above, the watermark flags are only updated, with no create step when
        ' no row exists.
        c.UpdateInit()
        c.UpdateAdd("WatermarkImage", chkWatermarkImages.Checked)
        c.UpdateAdd("bRedWatermark", chkBrightWatermark.Checked)
        writeResult = c.UpdateWrite("UserPreferences", "UserID=" & CurrentUSerID.ToString)
        ' The shared flags are updated directly because LoadPreferences reads the checkboxes back
        ' from them, not from the database.
        UseWatermark = chkWatermarkImages.Checked
        UseBrightWatermark = chkBrightWatermark.Checked



        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs when the user has no preferences. It inserts a row named "Default" with every link id
    ''' set to -1, returns not accepted and a maximum dispatch of 5 days. Selecting it raises
    ''' SelectedIndexChanged. frmNewUser runs it for a new account's first set.
    ''' </summary>
    Friend Sub CreateDefaultPreferences(ByVal UserId As Integer)

        ' Every link id is -1, marking that no linked row exists yet; SaveAll's update path
        ' inserts a row for each one it meets.
        Dim PayID As Integer = -1
        Dim returnspolicyid As Integer = -1
        Dim paymentinstructionsid As Integer = -1
        Dim PosttoLocationsID As Integer = -1
        Dim PaypalId As Integer = -1
        Dim PostingServiceid As Integer = -1
        Dim preferencename As String = "Default"
        Dim result As Object
        Dim rs As New ADODB.Recordset
        Dim Prefid As Long
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim sql As String

        Dim sql1 As String
        Dim sql2 As String


        ' The column list and the value list are built in step, so each column added to sql1 has
        ' its value at the same position in sql2.
        sql1 = "INSERT into Preferences ("
        sql2 = ") VALUES ("

        sql1 = sql1 & "[userid],"
        sql2 = sql2 & "" & UserId.ToString & ","

        sql1 = sql1 & "[postageid],"
        sql2 = sql2 & "" & PostingServiceid.ToString & ","

        sql1 = sql1 & "[posttolocationsid],"
        sql2 = sql2 & "" & PosttoLocationsID.ToString & ","

        sql1 = sql1 & "[paymentinstructionsid],"
        sql2 = sql2 & "" & paymentinstructionsid.ToString & ","

        sql1 = sql1 & "[returnspolicyid],"
        sql2 = sql2 & "" & returnspolicyid.ToString & ","

        sql1 = sql1 & "[paypalid],"
        sql2 = sql2 & "" & PaypalId.ToString & ","

        sql1 = sql1 & "[paymentid],"
        sql2 = sql2 & "" & PayID.ToString & ","

        sql1 = sql1 & "[ReturnsAccepted],"
        sql2 = sql2 & "'ReturnsNotAccepted',"

        sql1 = sql1 & "[MaxDispatch],"
        sql2 = sql2 & "5,"

        sql1 = sql1 & "[preferencename]"
        sql2 = sql2 & "'" & preferencename.ToString & "')"


        sql = sql1 & sql2

        cnn.Execute(sql, result)
        ' The new row's PreferenceID becomes the itemdata of the only combo entry. LoadPreferences
        ' clears the combo before calling this, so index 0 is that entry.
        Prefid = GetLastEntry("Preferences", "PreferenceID")
        cmbPreferenceName.Items.Add(New ComboListBox(preferencename, Prefid))
        cmbPreferenceName.SelectedIndex = 0
        Exit Sub
    End Sub

    ''' <summary>
    ''' Fills the payment, PayPal, returns, ship-to and text fields from the preference selected in
    ''' cmbPreferenceName. It runs on load and on every selection change. Controls whose query finds
    ''' no row keep whatever the previous preference left in them.
    ''' </summary>
    Private Sub LoadPaymentInfo()
        Dim ssql As String
        Dim i As Integer
        Dim currentreturnsid As Integer, currentuserregionid As Integer
        Dim ProcessedCurrentUSerID As Integer
        Dim temppaypalid As Integer
        Dim StringShipToLocations As String
        Dim rs As ADODB.Recordset
        Dim PrefId As Long
        'get currently selected preference id

        PrefId = cmbPreferenceName.Items(cmbPreferenceName.SelectedIndex).itemdata
        rs = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic

        'now load paypal info
        ssql = "Select * from Preferences,Paypal,Payments where Preferences.userid=" & CurrentUSerID.ToString & " AND Preferences.paypalid=paypal.paypalid AND Payments.paymentid=preferences.paymentid AND payments.paypal = true AND preferences.preferenceid=" & PrefId.ToString
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open(ssql)
        If Not rs.EOF Then
            chkPaypal.Checked = True
            txtPayPalemail.Text = rs.Fields("EmailAddress").Value
            PaypalInfo.Paypalemail = rs.Fields("EmailAddress").Value
        Else
            chkPaypal.Checked = False
        End If
        rs.Close()

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "Select * from Preferences where userid=? AND preferenceid=?"
        cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 0, CurrentUSerID))
        cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 0, PrefId))
        rs = cmd.Execute()
        If Not rs.EOF Then
            Dim returnsaccepted As String
            returnsaccepted = (rs.Fields("ReturnsAccepted").Value).ToString()
            '
            'refunds accepted
            '
            For i = 0 To cboReturnsAccepted.Items.Count - 1
                Dim item As ComboListBox = CType(cboReturnsAccepted.Items(i), ComboListBox)

                If item.ItemData = returnsaccepted Then
                    cboReturnsAccepted.SelectedIndex = i
                End If
            Next
            ' The refund fields are selected only when returns are accepted. Otherwise the three
            ' refund combos keep their previous selections.
            If returnsaccepted = "ReturnsAccepted" Then
                Dim RefundType, returnswithin, ReturnPostageBy As String
                '
                'refund type
                '
                RefundType = (rs.Fields("RefundType").Value).ToString()
                For i = 0 To cboRefundType.Items.Count - 1
                    Dim item2 As ComboListBox = CType(cboRefundType.Items(i), ComboListBox)

                    If item2.ItemData = RefundType Then
                        cboRefundType.SelectedIndex = i

                    End If
                Next 'i
                '
                'return within
                '
                returnswithin = (rs.Fields("ReturnsWithin").Value).ToString()

                For i = 0 To cboRefundWithin.Items.Count - 1
                    Dim item3 As ComboListBox = CType(cboRefundWithin.Items(i), ComboListBox)

                    If item3.ItemData = returnswithin Then
                        cboRefundWithin.SelectedIndex = i

                    End If
                Next 'i
                '
                'return postage paid by
                '
                ReturnPostageBy = (rs.Fields("ReturnShippingPaidBy").Value).ToString()

                For i = 0 To cboReturnPostageBy.Items.Count - 1
                    Dim item4 As ComboListBox = CType(cboReturnPostageBy.Items(i), ComboListBox)

                    If item4.ItemData = ReturnPostageBy Then
                        cboReturnPostageBy.SelectedIndex = i

                    End If
                Next 'i

            End If

        End If
        rs.Close()

        'now load paypal accounts
        ssql = "Select * from Paypal where paypal.userid=" & CurrentUSerID.ToString
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open(ssql)
        ' The text is saved and restored around clearing the list, so the address loaded above
        ' stays in the box while the list is refilled with every PayPal address the user has.
        Dim PaypalEmailText As String = txtPayPalemail.Text
        txtPayPalemail.Items.Clear()
        txtPayPalemail.Text = PaypalEmailText
        While Not rs.EOF
            txtPayPalemail.Items.Add(rs.Fields("emailaddress").Value)

            rs.MoveNext()
        End While
        rs.Close()

        'get all information from payments
        ssql = "Select * from Preferences,Payments where Preferences.userid=" & CurrentUSerID.ToString & " AND Preferences.paymentid=payments.paymentid  AND preferences.preferenceid=" & PrefId.ToString
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open(ssql)
        If Not rs.EOF Then
            chkPostalorder.Checked = CBool(rs.Fields("Postalorder_bankersdraft").Value)
            chkPersonalCheque.Checked = CBool(rs.Fields("PersonalCheque").Value)
            chkOther.Checked = CBool(rs.Fields("OtherSeeDescription").Value)
            chkCreditCards.Checked = CBool(rs.Fields("CreditCards").Value)
            chkEscrow.Checked = CBool(rs.Fields("Escrow").Value)
            chkMoneyXferAtCheckout.Checked = CBool(rs.Fields("MoneyXferAtCheckout").Value)
        End If

        rs.Close()

        ssql = "Select * from Preferences where Preferences.userid=" & CurrentUSerID.ToString & " AND preferences.preferenceid=" & PrefId.ToString
        rs.Open(ssql)

        StringShipToLocations = ""

        If Not rs.EOF Then
            ' A Null ShipToLocations becomes an empty string before it reaches the ship-to
            ' control.
            If Not rs.Fields("ShipToLocations").Value Is System.DBNull.Value Then
                StringShipToLocations = rs.Fields("ShipToLocations").Value
            End If
        End If
        rs.Close()
        CtlShipToLocations.FillInitialValuesFromString(StringShipToLocations)

        'now get paymentinstructions id

        ssql = "Select * from Preferences,PaymentInstructions where Preferences.userid=" & CurrentUSerID.ToString & " AND Preferences.paymentinstructionsid=paymentinstructions.paymentinstructionsid AND preferences.preferenceid=" & PrefId.ToString
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open(ssql)
        If Not rs.EOF Then
            txtPaymentInstructions.Text = rs.Fields("PaymentInstructions").Value
        End If
        rs.Close()

        'now get Returnspolicy id

        ssql = "Select * from Preferences,ReturnsPolicy where Preferences.userid=" & CurrentUSerID.ToString & " AND Preferences.returnspolicyid=returnspolicy.returnspolicyid AND preferences.preferenceid=" & PrefId.ToString
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open(ssql)
        If Not rs.EOF Then
            txtReturnsPolicy.Text = rs.Fields("ReturnsPolicy").Value
        End If
        rs.Close()

    End Sub
    ''' <summary>
    ''' Rebuilds the name combo from every Preferences row for CurrentUSerID, with PreferenceName
    ''' shown and PreferenceID as itemdata. It then loads the user-level fields and the watermark
    ''' flags.
    ''' </summary>
    Private Sub LoadPreferences()
        ' This fills preference name

        Dim db As cDatabase
        Dim rs As ADODB.Recordset
        Dim ssql As String
        rs = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        cmbPreferenceName.Items.Clear()

        '1) preference name
        ssql = "Select * from Preferences where userid=" & CurrentUSerID.ToString
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open(ssql)
        ' With no rows, CreateDefaultPreferences inserts and adds the Default entry itself, so the
        ' combo is not left empty.
        If Not rs.EOF Then
            Do While Not rs.EOF
                cmbPreferenceName.Items.Add(New ComboListBox(rs.Fields("PreferenceName").Value, rs.Fields("PreferenceID").Value))
                rs.MoveNext()
            Loop
        Else
            CreateDefaultPreferences(CurrentUSerID)
        End If

        rs.Close()

        ' Selecting index 0 raises SelectedIndexChanged, which loads that preference's details,
        ' unless the default creation already selected it.
        If cmbPreferenceName.Items.Count > 0 Then cmbPreferenceName.SelectedIndex = 0

        '2) postal returns address

        db = New cDatabase
        ' Only non-Null values overwrite the text boxes, so missing settings leave them empty.
        Dim val As Object = db.GetDBValue("UserPreferences", "ItemLocation", "userid=" & CurrentUSerID.ToString)
        If val IsNot System.DBNull.Value Then txtItemLocation.Text = val
        val = db.GetDBValue("UserPreferences", "OriginatingPostcode", "userid=" & CurrentUSerID.ToString)
        If val IsNot System.DBNull.Value Then txtOriginatingPostcode.Text = val
        val = db.GetDBValue("UserPreferences", "SenderAddress", "userid=" & CurrentUSerID.ToString)
        If val IsNot System.DBNull.Value Then txtPostalReturnAddress.Text = val

        chkWatermarkImages.Checked = UseWatermark
        chkBrightWatermark.Checked = UseBrightWatermark
        Exit Sub

    End Sub

#Region "Button Handlers"
    ''' <summary>
    ''' Any change of preference, including changes made in code, reloads the controls from the
    ''' database.
    ''' </summary>
    Private Sub cmbPreferenceName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPreferenceName.SelectedIndexChanged
        LoadPaymentInfo()
    End Sub

    ''' <summary>
    ''' Closes without saving, whatever was edited.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' The address box is usable only while PayPal is ticked, which matches SaveAll's check that a
    ''' ticked PayPal needs an address.
    ''' </summary>
    Private Sub chkPaypal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPaypal.CheckedChanged
        If chkPaypal.Checked Then
            txtPayPalemail.Enabled = True
        Else
            txtPayPalemail.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Calls SaveAll, which sets DialogResult to OK and closes the form only when it gets past its
    ''' check.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Call SaveAll()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub txtPostalReturnAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPostalReturnAddress.TextChanged

    End Sub

    ''' <summary>
    ''' Opens the PayPal web page with the system's default handler.
    ''' </summary>
    Private Sub lblPayPalLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPayPalLink.LinkClicked
        System.Diagnostics.Process.Start("https://www.paypal.com/uk/mrb/pal=REFERRAL_ID")
    End Sub

    Private Sub txtPaypalemail_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Switches between the Add New button and the name entry row with its Add and Cancel buttons,
    ''' so only one of the two is visible at a time.
    ''' </summary>
    Private Sub AddPrefVisible(ByVal vis As Boolean)
        btnAddNew.Visible = Not vis
        btnAddPref.Visible = vis
        btnCancelPref.Visible = vis
        txtAddNew.Visible = vis
        lblAddNew.Visible = vis

    End Sub


    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        txtAddNew.Text = ""
        AddPrefVisible(True)
        Exit Sub


    End Sub

    ''' <summary>
    ''' Adds a named preference row, selects it and hides the entry row again. The duplicate check
    ''' compares the name against every Preferences row, whoever owns it. An exception skips the
    ''' rest, and the entry row is still hidden.
    ''' </summary>
    Private Sub btnAddPref_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPref.Click
        Try
            'check requirement
            Dim ssql As String

            Dim rs As New ADODB.Recordset
            rs.CursorType = CursorTypeEnum.adOpenStatic
            rs.ActiveConnection = cnn
            ssql = "Select * from Preferences where PreferenceName='" & txtAddNew.Text.Replace("'", "''") & "'"
            rs.Open(ssql)
            If Not rs.EOF Then
                MsgBox2.MsgBoxA("Please choose another name", "Preference Name already exists")
                rs.Close()
                Exit Sub
            End If
            rs.Close()

            ssql = "insert into Preferences ([PreferenceName]) values ('" & txtAddNew.Text.Replace("'", "''") & "')"
            ' The row is added to the combo only when exactly one row was inserted, and it is
            ' selected as the last item, which raises SelectedIndexChanged.
            cnn.Execute(ssql, RecordsAffected)
            If CInt(RecordsAffected) = 1 Then
                Dim PrefId As Long
                PrefId = GetLastEntry("Preferences", "PreferenceID")
                cmbPreferenceName.Items.Add(New ComboListBox(txtAddNew.Text, PrefId))
                If cmbPreferenceName.Items.Count > 0 Then cmbPreferenceName.SelectedIndex = cmbPreferenceName.Items.Count - 1

            End If
        Catch ex As Exception
            Exit Try
        End Try
        AddPrefVisible(False)

    End Sub

    Private Sub btnCancelPref_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelPref.Click
        AddPrefVisible(False)
    End Sub

    Private Sub CtlShipToLocations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtlShipToLocations.Load

    End Sub

    ''' <summary>
    ''' The three refund combos are enabled only while the first cboReturnsAccepted entry, or none,
    ''' is selected; the order of the entries comes from cReturnsPolicy.
    ''' </summary>
    Private Sub cboReturnsAccepted_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboReturnsAccepted.SelectedIndexChanged
        cboRefundType.Enabled = (cboReturnsAccepted.SelectedIndex <= 0)
        cboRefundWithin.Enabled = (cboReturnsAccepted.SelectedIndex <= 0)
        cboReturnPostageBy.Enabled = (cboReturnsAccepted.SelectedIndex <= 0)

    End Sub
End Class
