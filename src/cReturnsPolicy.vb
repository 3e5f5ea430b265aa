' Keeps a user's return-policy settings in the Preferences table and builds eBay ReturnPolicyType
' objects from them. savePolicy writes the public string fields and MaxDispatch through cDatabase,
' while the getter methods read the same row back with ADODB over the shared connection cnn. Rows
' are selected by the globals CurrentUserID and CurrPrefId; the Conversion variants filter by user
' alone and use the first returned row. getReturnOptions fills the four collections with the
' option codes and descriptions eBay allows, using context.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Call

Public Class cReturnsPolicy
  Public context As ApiContext
  ''' <summary>
  ''' The four collections hold structPolicy items appended by getReturnOptions; nothing clears
  ''' them, so calling it twice duplicates every entry.
  ''' </summary>
  Public shippingCostPaidBy As New Collection
  Public returns As New Collection
  Public refunds As New Collection
  Public returnsWithin As New Collection
  Public ReturnsAccepted As String = ""
  Public RefundType As String = ""
  Public ReturnWithin As String = ""
  Public ReturnShippingPaidBy As String = ""
  ''' <summary>
  ''' Defaults to 3 until getMaxShippingTime or getMaxShippingTimeConversion overwrites it from the
  ''' database.
  ''' </summary>
  Public MaxDispatch As Integer = 3

  ''' <summary>
  ''' Writes to the row matching both the current user and the current preference id; with no
  ''' matching row nothing is inserted.
  ''' </summary>
  Public Sub savePolicy()
    Dim iDB As New DalriRa.cDatabase
    iDB.UpdateInit()
    iDB.UpdateAdd("ReturnsAccepted", ReturnsAccepted)
    iDB.UpdateAdd("RefundType", RefundType)
    iDB.UpdateAdd("ReturnsWithin", ReturnWithin)
    iDB.UpdateAdd("ReturnShippingPaidBy", ReturnShippingPaidBy)
    iDB.UpdateAdd("MaxDispatch", MaxDispatch)
    Dim recs As Integer = iDB.UpdateWrite("Preferences", "Preferences.userid=" & CurrentUserID.ToString & " AND preferences.preferenceid=" & CurrPrefId.ToString).RecordsAffected
  End Sub

  ''' <summary>
  ''' Reads MaxDispatch for the current user and preference set and caches it in the field. With no
  ''' matching row, reading Fields at EOF raises an ADO error, and a null MaxDispatch fails the
  ''' conversion to Integer.
  ''' </summary>
  Public Function getMaxShippingTime() As Integer
    Dim mx As Integer
    Dim myRec As New ADODB.Recordset
    myRec.ActiveConnection = cnn
    myRec.CursorType = ADODB.CursorTypeEnum.adOpenStatic
    Dim sqlstr As String = "Select * from Preferences where Preferences.userid=" & CurrentUserID.ToString & " AND preferences.preferenceid=" & CurrPrefId.ToString
    myRec.ActiveConnection = cnn
    myRec.CursorType = ADODB.CursorTypeEnum.adOpenStatic
    myRec.Open(sqlstr)
    mx = myRec.Fields("MaxDispatch").Value
    MaxDispatch = mx
    myRec.Close()
    Return mx
  End Function

  ''' <summary>
  ''' Same as getMaxShippingTime but filtered by user only, so when the user has several preference
  ''' rows the first one returned wins.
  ''' </summary>
  Public Function getMaxShippingTimeConversion() As Integer
    Dim mx As Integer
    Dim myRec As New ADODB.Recordset
    myRec.ActiveConnection = cnn
    myRec.CursorType = ADODB.CursorTypeEnum.adOpenStatic
    Dim sqlstr As String = "Select * from Preferences where Preferences.userid=" & CurrentUserID.ToString
    myRec.ActiveConnection = cnn
    myRec.CursorType = ADODB.CursorTypeEnum.adOpenStatic
    myRec.Open(sqlstr)
    mx = myRec.Fields("MaxDispatch").Value
    MaxDispatch = mx
    myRec.Close()
    Return mx
  End Function

  ''' <summary>
  ''' An empty result yields a ReturnPolicyType with no options set, because the field reads sit
  ''' inside the EOF check.
  ''' </summary>
  Public Function GetMyPolicy() As ReturnPolicyType
    Dim mPolicy As ReturnPolicyType
    Dim myRec As New ADODB.Recordset
    myRec.ActiveConnection = cnn
    myRec.CursorType = ADODB.CursorTypeEnum.adOpenStatic
    Dim sqlstr As String = "Select * from Preferences where Preferences.userid=" & CurrentUserID.ToString & " AND preferences.preferenceid=" & CurrPrefId.ToString
    Dim sRefundOption As String
    Dim sReturnsAcceptedOption As String
    Dim sReturnsWithinOption As String
    Dim sShippingCostPaidByOption As String
    myRec.ActiveConnection = cnn
    myRec.CursorType = ADODB.CursorTypeEnum.adOpenStatic
    myRec.Open(sqlstr)
    mPolicy = New ReturnPolicyType
    If myRec.EOF = False Then
      sReturnsAcceptedOption = ""
      ' DBNull.ToString gives an empty string, so null columns on the next three lines also end up
      ' empty and are skipped below.
      If IsDBNull(myRec.Fields("ReturnsAccepted").Value) = False Then sReturnsAcceptedOption = myRec.Fields("ReturnsAccepted").Value.ToString
      sRefundOption = myRec.Fields("RefundType").Value.ToString
      sReturnsWithinOption = myRec.Fields("ReturnsWithin").Value.ToString
      sShippingCostPaidByOption = myRec.Fields("ReturnShippingPaidBy").Value.ToString
      ' Only non-empty values are assigned, leaving the other option properties at their defaults
      ' rather than sending blank codes.
      If sReturnsAcceptedOption.Length > 0 Then mPolicy.ReturnsAcceptedOption = sReturnsAcceptedOption
      If sRefundOption.Length > 0 Then mPolicy.RefundOption = sRefundOption
      If sReturnsWithinOption.Length > 0 Then mPolicy.ReturnsWithinOption = sReturnsWithinOption
      If sShippingCostPaidByOption.Length > 0 Then mPolicy.ShippingCostPaidByOption = sShippingCostPaidByOption
    End If
    myRec.Close()
    Return mPolicy
  End Function

  ''' <summary>
  ''' Unlike GetMyPolicy there is no EOF check; with no row, rsFields absorbs the ReturnsAccepted
  ''' read but the RefundType read raises an error to the caller.
  ''' </summary>
  Public Function GetMyPolicyConversion() As ReturnPolicyType
    Dim mPolicy As ReturnPolicyType
    Dim myRec As New ADODB.Recordset
    myRec.ActiveConnection = cnn
    myRec.CursorType = ADODB.CursorTypeEnum.adOpenStatic
    Dim sqlstr As String = "Select * from Preferences where Preferences.userid=" & CurrentUserID.ToString
    Dim sRefundOption As String
    Dim sReturnsAcceptedOption As String
    Dim sReturnsWithinOption As String
    Dim sShippingCostPaidByOption As String
    myRec.ActiveConnection = cnn
    myRec.CursorType = ADODB.CursorTypeEnum.adOpenStatic
    myRec.Open(sqlstr)
    mPolicy = New ReturnPolicyType
    ' rsFields returns Nothing for null or unreadable values, and If turns that into "", so the
    ' length test below skips it.
    sReturnsAcceptedOption = If(rsFields(myRec, "ReturnsAccepted"), "").ToString
    sRefundOption = myRec.Fields("RefundType").Value.ToString
    sReturnsWithinOption = myRec.Fields("ReturnsWithin").Value.ToString
    sShippingCostPaidByOption = myRec.Fields("ReturnShippingPaidBy").Value.ToString
    If sReturnsAcceptedOption.Length > 0 Then mPolicy.ReturnsAcceptedOption = sReturnsAcceptedOption
    If sRefundOption.Length > 0 Then mPolicy.RefundOption = sRefundOption
    If sReturnsWithinOption.Length > 0 Then mPolicy.ReturnsWithinOption = sReturnsWithinOption
    If sShippingCostPaidByOption.Length > 0 Then mPolicy.ShippingCostPaidByOption = sShippingCostPaidByOption
    myRec.Close()
    Return mPolicy
  End Function

  ''' <summary>
  ''' Returns Nothing both for a DBNull value and for any error, such as an unknown column or a
  ''' recordset at EOF.
  ''' </summary>
  Private Function rsFields(ByVal recSet As ADODB.Recordset, ByVal fieldName As String) As Object
    Try
      If IsDBNull(recSet.Fields(fieldName).Value) = True Then
        Return Nothing
      Else
        Return recSet.Fields(fieldName).Value
      End If
    Catch ex As Exception
      Return Nothing
    End Try
  End Function

  ''' <summary>
  ''' Builds a fixed policy without touching the database: money back, returns within 3 days, buyer
  ''' pays return shipping.
  ''' </summary>
  Public Function GetPolicyForUS() As ReturnPolicyType
    Dim iPolicy As ReturnPolicyType
    iPolicy = New ReturnPolicyType
    iPolicy.RefundOption = "MoneyBack"
    iPolicy.ReturnsWithinOption = "Days_3"
    iPolicy.ReturnsAcceptedOption = "ReturnsAccepted"
    iPolicy.ShippingCostPaidByOption = "Buyer"
    Return iPolicy
  End Function

  ''' <summary>
  ''' Always returns 3, independent of the MaxDispatch field or database value.
  ''' </summary>
  Public Function getDispatchTimeMax() As Integer

    Return 3

  End Function

  ''' <summary>
  ''' Calls GeteBayDetails for ReturnPolicyDetails only and maps each of its four lists into
  ''' structPolicy entries in the matching collection. It returns True whenever it finishes; errors
  ''' from the eBay call propagate to the caller.
  ''' </summary>
  Public Function getReturnOptions() As Boolean
    Dim detailsCall As GeteBayDetailsCall
    Dim AddData As New DetailNameCodeTypeCollection
    Dim iPolicy As structPolicy
    detailsCall = New GeteBayDetailsCall(context)
    AddData.Add(DetailNameCodeType.ReturnPolicyDetails)
    detailsCall.GeteBayDetails(AddData)
    With detailsCall.ReturnPolicyDetails
      For Each oRA As ReturnsAcceptedDetailsType In .ReturnsAccepted
        iPolicy = New structPolicy
        iPolicy.descriptionName = oRA.Description
        iPolicy.optionName = oRA.ReturnsAcceptedOption
        returns.Add(iPolicy)
      Next
      For Each orf As RefundDetailsType In .Refund
        iPolicy = New structPolicy
        iPolicy.descriptionName = orf.Description
        iPolicy.optionName = orf.RefundOption
        refunds.Add(iPolicy)
      Next
      For Each oRw As ReturnsWithinDetailsType In .ReturnsWithin
        iPolicy = New structPolicy
        iPolicy.descriptionName = oRw.Description
        iPolicy.optionName = oRw.ReturnsWithinOption
        returnsWithin.Add(iPolicy)

      Next
      For Each os As ShippingCostPaidByDetailsType In .ShippingCostPaidBy
        iPolicy = New structPolicy
        iPolicy.descriptionName = os.Description
        iPolicy.optionName = os.ShippingCostPaidByOption
        shippingCostPaidBy.Add(iPolicy)
      Next
    End With

    Return True

  End Function

  ''' <summary>
  ''' Pairs an eBay option code, the value stored in Preferences, with its human-readable
  ''' description for display.
  ''' </summary>
  Public Structure structPolicy
    Dim optionName As String
    Dim descriptionName As String
  End Structure
End Class
