Imports eBay.Service.Call
Imports eBay.Service.Core.Soap
Imports System.IO.Directory
Imports System.Math
Imports System.Web

''' <summary>
''' Reads postage rates and postage types from the local database through the shared connection in
''' [Global].cnn.
''' </summary>
Public Class Shipping

#Region "Declarations"

    ' Structures to hold Shipping Details for User Purchase of an Item.

    Public Structure ShippingCostsType

        Public ShippingCost As Single
        Public CompensationLevel As Single

    End Structure

    Public Structure ShippingType

        Public ShippingName As String
        Public ShippingID As Long

    End Structure
#End Region

#Region "Methods"
    ''' <summary>
    ''' Returns one entry per compensation level for the cheapest weight band that covers Weight, or
    ''' a single standard cost. The array always carries one extra zeroed entry at the end. When no
    ''' rate applies, both entries are zero.
    ''' </summary>
    Public Function GetShippingCostIncCompensation(ByVal ShippingType As Integer, ByVal Weight As Long) As ShippingCostsType()

        Dim rs As ADODB.Recordset
        Dim mShippingCost As Single = 0
        ' Two zeroed entries are what the caller gets if no branch below finds a rate, including
        ' when Weight is above a nonzero ToMax.
        Dim mCostsType(1) As ShippingCostsType

        mCostsType(0).ShippingCost = 0
        mCostsType(0).CompensationLevel = 0


        Dim CompareUpper As Integer
        Dim CompareLower As Integer
        Dim AdditionalCount As Integer  'How many additional units, compared to uper limit, is the product
        Dim AdditionTotal As Integer 'How much cost to add to main cost
        Dim TotalAddition As Single

        Dim AdditionalForThislimit As Integer
        Dim CostTotal As Single

        Dim sql As String
        Dim loopcount As Integer

        rs = New ADODB.Recordset
        rs.ActiveConnection = [Global].cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic

        ' Bands are rows whose Weight is an upper limit. Ordering by price makes the first row the
        ' cheapest band that can carry this weight.
        sql = "Select * from PostageCosts where weight >=" & Weight.ToString & " AND PostageTypeID = " & ShippingType.ToString & " ORDER by Price asc"
        rs.Open(sql)

        If rs.EOF = False Then

            ' Check if weight standard weight in kilograms  or compensation level rates.

            If Not rs.Fields("CompensationLevelid").Value Is DBNull.Value Then

                ' Compensation-level rows share one band weight. Re-query at exactly that weight
                ' so every insurance level for the band is returned, not just the cheapest.
                CompareLower = rs.Fields("Weight").Value

                rs.Close()
                sql = "Select * from PostageCosts,CompensationLevels where (postagecosts.CompensationLevelID=CompensationLevels.compensationLevelID) AND weight =" & CompareLower.ToString & " AND PostageTypeID = " & ShippingType.ToString & " ORDER by Price asc"
                rs.Open(sql)
                'overall cost variables.
                Dim Count As Integer = 0

                'Enter into loop for number of cost.
                While rs.EOF = False

                    ' Growing to Count + 1 keeps one spare slot ahead of the write. After the loop
                    ' the last element is still zero.
                    ReDim Preserve mCostsType(Count + 1)

                    mCostsType(Count).ShippingCost = rs.Fields("Price").Value
                    mCostsType(Count).CompensationLevel = rs.Fields("CompensationLevel").Value
                    rs.MoveNext()
                    Count = Count + 1
                End While

            Else
                ' ReDim without Preserve clears the array, so the second entry is zero.
                ReDim mCostsType(1)
                ' Standard Weight box.
                mCostsType(0).ShippingCost = rs.Fields("Price").Value
                mCostsType(0).CompensationLevel = 0

            End If

        Else
            ' No band reaches this weight, so price it as the threshold band's base price plus
            ' extra steps.
            rs.Close()

            ' There is no ORDER BY, so if several rows have a Threshold the first one returned is
            ' used.
            sql = "Select * from PostageCosts where Threshold > 0 AND PostageTypeID = " & ShippingType.ToString
            rs.Open(sql)

            If rs.EOF = False Then


                ' Get Nearest ThreshHold below Weight.

                CompareUpper = rs.Fields("Threshold").Value

                ' A null ToMax is treated as 0, which means the extra-step pricing has no upper
                ' weight limit.
                CompareLower = IIf(rs.Fields("ToMax").Value Is DBNull.Value, 0, rs.Fields("tomax").Value)

                'work out number of additional costs 
                AdditionalCount = Weight - CompareUpper
                ' EachAdditional is the step size in weight units and AdditionalCost is the price
                ' per step. An EachAdditional of zero makes the integer division throw
                ' DivideByZeroException.
                AdditionalForThislimit = rs.Fields("EachAdditional").Value
                CostTotal = rs.Fields("AdditionalCost").Value
                ' It only returns a cost IF: UpperLimit <> NULL Or UpperLimit>=Weight OR UpperLimit <> 0

                If CompareLower = 0 Or Weight <= CompareLower Then

                    ' Additional Weight Units     =       (Total Additional Weight/Limit Of Each Unit)
                    '                                       *
                    '                             (Remaining Weight Difference/Each Units Limit)

                    AdditionTotal = ((AdditionalCount \ AdditionalForThislimit) * AdditionalForThislimit)
                    ' Rounds the excess up to whole steps. Weight 2300, Threshold 2000,
                    ' EachAdditional 250 gives an excess of 300, which becomes 250 + 250 = 500, or
                    ' 2 steps. At AdditionalCost 0.85 that adds 1.70.
                    AdditionTotal = AdditionTotal + IIf((AdditionalCount Mod AdditionalForThislimit) > 0, AdditionalForThislimit, 0)


                    TotalAddition = (AdditionTotal / AdditionalForThislimit * CostTotal)
                    rs.Close()
                    ' Calculate Additional Cost
                    sql = "Select * from PostageCosts where weight =" & CompareUpper.ToString & " AND PostageTypeID = " & ShippingType.ToString
                    rs.Open(sql)

                    Dim returnValue As Single = rs.Fields("Price").Value
                    ReDim mCostsType(1)
                    mCostsType(0).ShippingCost = returnValue + TotalAddition
                    mCostsType(0).CompensationLevel = 0


                End If


            End If


        End If
        rs.Close()

        Return mCostsType
    End Function
    ''' <summary>
    ''' Same lookup as GetShippingCostIncCompensation, but it returns only the cheapest price and
    ''' ignores compensation levels. Returns 0 when no rate applies.
    ''' </summary>
    Public Function GetShippingCost(ByVal ShippingType As Integer, ByVal Weight As Long) As Single

        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = [Global].cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        Dim mShippingCost As Single = 0

        Dim CompareUpper As Integer
        Dim CompareLower As Integer
        Dim AdditionalCount As Integer  'How many additional units, compared to uper limit, is the product
        Dim AdditionTotal As Integer 'How much cost to add to main cost
        Dim TotalAddition As Single

        Dim AdditionalForThislimit As Integer
        Dim CostTotal As Single

        Dim sql As String

        ' Get cost for a particular product weight.
        sql = "Select * from PostageCosts where weight >=" & Weight.ToString & " AND PostageTypeID = " & ShippingType.ToString & " ORDER by Price asc"
        rs.Open(sql)

        If rs.EOF = False Then
            mShippingCost = rs.Fields("Price").Value

        Else
            ' Weight is not an exact, we need to work out cost by calculating increment cost past a pivot cost set for a weight / price band for this supplier.
            rs.Close()

            sql = "Select * from PostageCosts where Threshold > 0 AND PostageTypeID = " & ShippingType.ToString
            rs.Open(sql)

            If rs.EOF = False Then


                ' Get Nearest ThreshHold below Weight.

                CompareUpper = rs.Fields("Threshold").Value

                CompareLower = IIf(rs.Fields("ToMax").Value Is DBNull.Value, 0, rs.Fields("tomax").Value)

                'work out number of additional costs 
                AdditionalCount = Weight - CompareUpper
                AdditionalForThislimit = rs.Fields("EachAdditional").Value
                CostTotal = rs.Fields("AdditionalCost").Value
                ' It only returns a cost IF: UpperLimit <> NULL Or UpperLimit>=Weight OR UpperLimit <> 0

                If CompareLower = 0 Or Weight <= CompareLower Then


                    ' Additional Weight Units     =       (Total Additional Weight/Limit Of Each Unit)
                    '                                       *
                    '                             (Remaining Weight Difference/Each Units Limit)


                    AdditionTotal = ((AdditionalCount \ AdditionalForThislimit) * AdditionalForThislimit)
                    AdditionTotal = AdditionTotal + IIf((AdditionalCount Mod AdditionalForThislimit) > 0, AdditionalForThislimit, 0)

                    ' Cost = (Total Units * Cost) / Each Unit Size Is Then Added To The COst

                    TotalAddition = ((AdditionTotal) / AdditionalForThislimit * CostTotal)

                    rs.Close()

                    ' Calculate Additional Cost
                    sql = "Select * from PostageCosts where weight =" & CompareUpper.ToString & " AND PostageTypeID = " & ShippingType.ToString
                    rs.Open(sql)

                    Dim returnValue As Single = rs.Fields("Price").Value

                    mShippingCost = returnValue + TotalAddition

                End If
            End If
        End If
        rs.Close()

        Return mShippingCost

    End Function

    ' Get Valid Postage Types For Shipping Items With
    ' Either Named Parcel Tracked or Special Delivery.

    Public Function GetShippingTypes() As ShippingType()

        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = [Global].cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        Dim arr() As ShippingType
        Dim sql As String
        Dim loopcount As Integer

        sql = "Select * from PostageTypes"
        rs.Open(sql)

        If rs.EOF = False Then

            ' Moving to the end and back makes RecordCount known before the array is sized.
            rs.MoveLast()
            rs.MoveFirst()
            ' This sizes the array to RecordCount + 1 elements, so the last element stays empty.
            ReDim arr(rs.RecordCount)

        End If

        loopcount = 0
        While rs.EOF = False

            arr(loopcount).ShippingID = rs.Fields("PostageTypeID").Value
            arr(loopcount).ShippingName = rs.Fields("PostageTypeName").Value

            rs.MoveNext()
            loopcount = loopcount + 1

        End While
        rs.Close()

        Return arr

    End Function


#End Region

End Class
