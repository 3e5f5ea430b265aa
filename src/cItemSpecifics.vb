''' <summary>
''' Keeps item specifics for an item's primary category (slot 0) or secondary category (slot 1) in
''' the shared ItemSpecifics array, and moves them between that array, the ListedAttSet and
''' ListedAttributes tables, and an eBay ItemType. LoadItemSpecifics fills a slot from the tables.
''' SaveItemSpecifics writes a slot back as one set row plus one row per attribute. DoItemSpecifics
''' turns a slot into an AttributeSet on the item. Each slot's array keeps one empty trailing entry,
''' so its data lies in indexes 0 to UBound-1, and a UBound of 0 means the slot is empty.
''' </summary>
Public Class cItemSpecifics
    ''' <summary>
    ''' Returns True only when the stored set yields at least one attribute row; on every earlier
    ''' exit the slot is left reset and empty.
    ''' </summary>
    Public Function LoadItemSpecifics(ByVal SavedItemId As Long, ByVal ThisCategory As Long, ByVal Primary As Boolean) As Boolean
        Dim rstAttSet As ADODB.Recordset
        Dim AttCount As Integer
        Dim AttSetId As Long
        Dim ArrayId As Integer
        Dim ThisId As Object
        Dim A As cDatabase
        ArrayId = 0
        If Not Primary Then
            ArrayId = 1
        End If
        ItemSpecifics(ArrayId).CategoryID = ThisCategory
        ' Resets the slot to one empty entry, so a failed or empty load leaves UBound at 0, which
        ' both other methods treat as nothing to do.
        ReDim ItemSpecifics(ArrayId).ItemSpecifics(0)
        A = New cDatabase
        AttSetId = 0
        If ArrayId = 0 Then
            ThisId = A.GetDBValue("ListedAttSet", "AttSetId", " saveditemid=" & SavedItemId.ToString & " and Primary=true")
        Else
            ThisId = A.GetDBValue("ListedAttSet", "AttSetId", " saveditemid=" & SavedItemId.ToString & " and Primary=false")
        End If
        If ThisId Is Nothing Then
            Return False
        End If

        ' An AttSetId that comes back as any type other than Int32 is treated as a failed lookup.
        If ThisId.GetTypecode <> TypeCode.Int32 Then
            'Something went wrong
            LoadItemSpecifics = False
            Exit Function
        End If
        AttSetId = CLng(ThisId)

        If AttSetId <= 0 Then
            Return False
        End If
        rstAttSet = New ADODB.Recordset
        rstAttSet.CursorType = ADODB.CursorTypeEnum.adOpenKeyset
        rstAttSet.ActiveConnection = cnn
        Dim AttSetString As String
        AttSetString = ""

        AttSetString = "Select * from ListedAttributes where AttSetId=" & AttSetId.ToString
        rstAttSet.Open(AttSetString)
        AttCount = 0
        Do While Not rstAttSet.EOF
            ' The array stays one entry ahead of the data: after three rows, UBound is 3 and slots
            ' 0 to 2 hold values.
            ReDim Preserve ItemSpecifics(ArrayId).ItemSpecifics(AttCount + 1)
            ItemSpecifics(ArrayId).ItemSpecifics(AttCount).AttributeId = CInt(rstAttSet.Fields("AttributeId").Value)
            ItemSpecifics(ArrayId).ItemSpecifics(AttCount).SpecificsId = CInt(rstAttSet.Fields("SpecificsId").Value)
            ItemSpecifics(ArrayId).ItemSpecifics(AttCount).SpecificsName = CStr(rstAttSet.Fields("SpecificsName").Value)
            ItemSpecifics(ArrayId).ItemSpecifics(AttCount).SpecificsValue = CStr(rstAttSet.Fields("SpecificsValue").Value)
            rstAttSet.MoveNext()
            AttCount = AttCount + 1
        Loop
        rstAttSet.Close()
        Return (AttCount > 0)
    End Function

    ''' <summary>
    ''' Does nothing for a category of 0 or less, or for a slot with no entries.
    ''' </summary>
    Public Sub SaveItemSpecifics(ByVal SavedItemId As Long, ByVal ThisCategory As Long, ByVal Primary As Boolean)
        Dim AttSetId As Long
        Dim ArrayId As Integer
        Dim A As cDatabase
        Dim I As Integer
        ArrayId = 0
        If Not Primary Then
            ArrayId = 1
        End If
        If ThisCategory <= 0 Then Exit Sub
        If ItemSpecifics(ArrayId).ItemSpecifics Is Nothing Then Exit Sub
        ' UBound 0 means only the empty trailing entry is present.
        If UBound(ItemSpecifics(ArrayId).ItemSpecifics) <= 0 Then Exit Sub
        A = New cDatabase
        A.UpdateInit()
        A.UpdateAdd("SavedItemId", SavedItemId)
        A.UpdateAdd("Primary", Primary)
        A.UpdateAdd("CategoryId", ThisCategory)
        A.CreateWrite("ListedAttSet", "")
        ' The new set's id is read back as the table's last entry, so this call must follow the
        ' CreateWrite above.
        AttSetId = GetLastEntry("ListedAttSet", "AttSetId")
        ' Stops before the empty trailing entry.
        For I = 0 To UBound(ItemSpecifics(ArrayId).ItemSpecifics) - 1
            A.UpdateInit()
            A.UpdateAdd("AttSetId", AttSetId)
            A.UpdateAdd("SpecificsId", ItemSpecifics(ArrayId).ItemSpecifics(I).SpecificsId)
            A.UpdateAdd("SpecificsName", ItemSpecifics(ArrayId).ItemSpecifics(I).SpecificsName)
            A.UpdateAdd("SpecificsValue", ItemSpecifics(ArrayId).ItemSpecifics(I).SpecificsValue)
            A.UpdateAdd("AttributeId", ItemSpecifics(ArrayId).ItemSpecifics(I).AttributeId)
            A.CreateWrite("ListedAttributes", "")
        Next
    End Sub

    Public Sub DoItemSpecifics(ByRef ThisItem As eBay.Service.Core.Soap.ItemType, ByVal Primary As Boolean)
        Dim ArrayId As Integer
        ArrayId = 0
        If Not Primary Then
            ArrayId = 1
        End If
        If ItemSpecifics(ArrayId).ItemSpecifics Is Nothing Then Exit Sub
        If UBound(ItemSpecifics(ArrayId).ItemSpecifics) <= 0 Then
            Exit Sub
        End If
        ' The collection is replaced before the secondary-category check, so a secondary call on
        ' an item with no SecondaryCategory leaves the item with an empty AttributeSetArray.
        ThisItem.AttributeSetArray = New eBay.Service.Core.Soap.AttributeSetTypeCollection()
        Dim xAttSet As New eBay.Service.Core.Soap.AttributeSetType()
        xAttSet.Attribute = New eBay.Service.Core.Soap.AttributeTypeCollection()
        If Primary Then
            xAttSet.attributeSetID = CInt(GetCharacteristicsSet(CLng(ThisItem.PrimaryCategory.CategoryID)))
        Else
            If ThisItem.SecondaryCategory Is Nothing Then
                Exit Sub
            End If
            xAttSet.attributeSetID = CInt(GetCharacteristicsSet(CLng(ThisItem.SecondaryCategory.CategoryID)))
        End If
        Dim I As Integer
        For I = 0 To UBound(ItemSpecifics(ArrayId).ItemSpecifics) - 1
            Dim thisAtt As eBay.Service.Core.Soap.AttributeType
            thisAtt = New eBay.Service.Core.Soap.AttributeType()
            ' SpecificsId becomes the attribute ID here. The stored AttributeId is used below as
            ' the value ID.
            thisAtt.attributeID = ItemSpecifics(ArrayId).ItemSpecifics(I).SpecificsId
            thisAtt.attributeLabel = ItemSpecifics(ArrayId).ItemSpecifics(I).SpecificsName
            thisAtt.Value = New eBay.Service.Core.Soap.ValTypeCollection()
            Dim thisVal As eBay.Service.Core.Soap.ValType = New eBay.Service.Core.Soap.ValType()
            thisVal.ValueLiteral = ItemSpecifics(ArrayId).ItemSpecifics(I).SpecificsValue
            ' A value of "-" or "" keeps its literal but gets ValueID -10 instead of the stored
            ' AttributeId.
            If thisVal.ValueLiteral = "-" Or thisVal.ValueLiteral = "" Then
                thisVal.ValueID = -10
            Else
                thisVal.ValueID = ItemSpecifics(ArrayId).ItemSpecifics(I).AttributeId
            End If
            thisAtt.Value.Add(thisVal)
            xAttSet.Attribute.Add(thisAtt)
        Next
        ' Exactly one attribute set is added, holding one attribute per stored entry.
        ThisItem.AttributeSetArray.Add(xAttSet)
    End Sub
End Class
