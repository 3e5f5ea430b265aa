' Builds a dialog of item-specific input controls for one category from ADODB queries on the local
' category attribute tables, and turns the user's entries into an eBay AttributeSetType.
' FillValues reads the category's attributes in AttOrder and creates a ctlItemSpecifics2 for each
' as a text, combo or checkbox field, storing it in ControlItems and FlowPanel in the same order.
' Dependent combos rely on that order: a parent's child is looked up at the next index, and
' ComboItemChanged refills or disables it when the parent selection changes. On load, earlier
' entries in [Global].attributeSetArray are restored into the controls. OK validates required
' fields and replaces that global with the new set.
Option Explicit On
Imports eBay.Service.Core.Soap
Imports ADODB

Public Class frmListingSpecifics
    ''' <summary>
    ''' Category whose attributes are shown. It is set through p_CatId before the form loads or by
    ''' btnGo, and both FillValues and OK use it, OK to fetch the characteristics set id.
    ''' </summary>
    Dim m_catid As Long
    Dim m_primary As Boolean
    ''' <summary>
    ''' Becomes 1 when the form is marked as not primary and is reset to 0 on OK when it is primary;
    ''' it starts at 0.
    ''' </summary>
    Dim PrimarySecondaryInt As Integer = 0

    Public Property Primary() As Boolean
        Get
            Return m_primary
        End Get
        Set(ByVal value As Boolean)
            m_primary = value
            ' Only the False case changes the flag here, so setting True after False leaves it at
            ' 1 until OK runs.
            If m_primary = False Then PrimarySecondaryInt = 1
        End Set
    End Property
    Public Property p_CatId() As Long
        Get
            Return m_catid
        End Get
        Set(ByVal value As Long)
            m_catid = value
        End Set
    End Property

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        ' The category box text is converted with CType, so it must hold a whole number.
        Dim catid As Long = CType(txtCategoryId.Text, Long)
        ' FillValues only appends, so the panel, the array and the counter are all reset first.
        ' Otherwise new controls would get indexes after the old ones, and the lookups at
        ' controlindex + 1 would reach stale controls.
        FlowPanel.Controls.Clear()
        ControlItems = Nothing
        NumControls = 0
        m_catid = catid
        FillValues(catid)
    End Sub

    ''' <summary>
    ''' Controls in creation order, indexed by each control's p_ControlIndex. Each ReDim sizes the
    ''' array to NumControls + 2 slots, so after every add one slot past the last control stays
    ''' Nothing.
    ''' </summary>
    Dim ControlItems As ctlItemSpecifics2()
    ''' <summary>
    ''' Count of controls in ControlItems, which is also the index the next control will receive.
    ''' </summary>
    Dim NumControls As Integer = 0

    Private Sub ChkItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal CtrlDetails As Object)
    End Sub

    ''' <summary>
    ''' Runs when a combo wired in FillValues changes, with CtrlDetails read late-bound for the
    ''' child id, control index, name and main id. The dependent combo is always taken to be the
    ''' control at controlindex + 1, which matches FillValues adding a child right after its parent
    ''' in AttOrder.
    ''' </summary>
    Private Sub ComboItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal CtrlDetails As Object)
        Dim controlindex As Integer
        Dim RelatedValueID As Integer
        Dim SenderBoxName, ParentAttributeName As String

        ' A negative ItemData marks the blank entry in the list.
        If sender.selecteditem.ItemData < 0 Then
            'The name is blank, so I'm going to blank/disable filling values if subsequent items are dependent on it
            Dim ChildId As Long = CType(CtrlDetails.p_childId, Long)
            ' A child id of 0 means this combo has no dependent, so there is nothing to clear.
            If ChildId = 0 Then Exit Sub
            controlindex = CType(CtrlDetails.p_controlindex, Integer)
            ' When the changed combo is the last control, the next slot is Nothing, and the
            ' exception from using it is caught and ignored here.
            Try
                ControlItems(controlindex + 1).Enabled = False
                ControlItems(controlindex + 1).f_ClearControl()
            Catch ex As Exception

            End Try

        Else
            'If its not blank, I'm going to loop through the values available for the added field
            RelatedValueID = CType(sender.selecteditem.ItemData, Integer)
            SenderBoxName = CType(sender.name, String)

            Dim ChildId As Long = CType(CtrlDetails.p_childId, Long)
            ParentAttributeName = CType(CtrlDetails.p_Name, String)
            controlindex = CType(CtrlDetails.p_controlindex, Integer)

            ' The spare Nothing slot after the last control ends the handler here, before any of
            ' its members are read.
            If ControlItems(controlindex + 1) Is Nothing = True Then Exit Sub

            Dim childAttributeId As Integer = ControlItems(controlindex + 1).p_CatsAttributeId
            If ChildId = 0 Then Exit Sub
            ControlItems(controlindex + 1).Enabled = True
            ' The child is cleared before refilling, so values from the previous parent choice do
            ' not remain.
            ControlItems(controlindex + 1).f_ClearControl()

            Dim rs As New Recordset
            rs.ActiveConnection = [Global].cnn
            rs.CursorType = CursorTypeEnum.adOpenStatic

            ' Selects the dependency values stored for the chosen parent value, the child's
            ' attribute id and this combo's main id. For example, picking a parent value with
            ' ItemData 12 above a child with attribute id 40 lists only the rows stored for the
            ' pair 12 and 40.
            Dim sql As String = "Select * from CatsDependencies, CatsDependencyValues where CatsDependencyValues.id=CatsDependencies.Depid and CatsDependencies.ParentAttrid=" & RelatedValueID.ToString & " and childattrid=" & childAttributeId & " and catsdependencies.id=" & CtrlDetails.p_mainid

            rs.Open(sql)

            ' With no matching rows the child stays disabled, since it would have nothing to pick
            ' from.
            If rs.EOF = True Then
                ControlItems(controlindex + 1).Enabled = False
            Else
                ControlItems(controlindex + 1).Enabled = True
            End If

            Do Until rs.EOF = True
                Dim tmp As Integer = CType(rs.Fields("childAttrId").Value, Integer)
                Dim DepValueName As String = CType(rs.Fields("DepValueName").Value, String)
                Dim DepValueId As Integer = CType(rs.Fields("CatsDependencyValues.DepId").Value, Integer)
                ' Each row is passed to the child's p_Text with its DepValueName as text and its
                ' DepId as item data, so a later selection in the child carries that id.
                ControlItems(controlindex + 1).p_Text = New ComboListBox(DepValueName, DepValueId)
                rs.MoveNext()
            Loop
            rs.Close()
        End If
    End Sub
    Private Sub ComboClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim BoxValueName As String = CType(sender.selecteditem.name, String)
        Dim RelatedValueID As Integer = CType(sender.selecteditem.itemdata, Integer)
        Dim BoxName As String = CType(sender.name, String)
    End Sub

    ''' <summary>
    ''' Creates one control per attribute row of the category and adds it to both FlowPanel and
    ''' ControlItems, giving it p_ControlIndex = NumControls before the counter goes up. rs walks
    ''' the attribute rows while rs2 is reopened for each combo or checkbox value list, so rs2 must
    ''' be closed before the next row opens it again.
    ''' </summary>
    Private Sub FillValues(ByVal catid As Long)

        Dim rs As New Recordset
        Dim rs2 As New Recordset
        rs.ActiveConnection = [Global].cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs2.ActiveConnection = [Global].cnn
        rs2.CursorType = CursorTypeEnum.adOpenStatic

        ' Attributes are joined to the category through their charset id. Rows with AttOrder below
        ' 0 are skipped, and AttOrder sets the display order that the parent and child index
        ' lookups depend on.
        Dim SQL As String = "Select intAttributeType,CharsetId,DomainName,ValueCount,CatsAttributes.attributeId," & _
            "attributeType,id,message,isRequired from CategoriesAttribute2CS, CatsAttributes " & _
            "where CategoriesAttribute2CS.AttributeID=CatsAttributes.charsetID and CategoriesAttribute2CS.CategoryID=" & _
                catid.ToString & " and AttOrder > -1 order by CatsAttributes.AttOrder"
        Try
            rs.Open(SQL)
            Dim LocalAttributeId, MainId As Long
            Dim LocalName, Message, intAttributeType As String
            Dim LocalAttributeCount, LocalAttribute As Integer
            Dim IsRequired As Boolean

            Do Until rs.EOF = True
                LocalAttributeId = CType(rs.Fields("CharSetId").Value, Long)
                LocalName = CType(rs.Fields("DomainName").Value, String)
                LocalAttributeCount = CType(rs.Fields("ValueCount").Value, Int32)
                LocalAttribute = CType(rs.Fields("AttributeId").Value, Int32)

                If rs.Fields("intAttributeType").Value Is DBNull.Value = False Then
                    intAttributeType = CType(rs.Fields("intAttributeType").Value, String)
                Else
                    ' A null attribute type becomes "-1", which matches none of the three branches
                    ' below, so that attribute gets no control.
                    intAttributeType = CType(-1, String)
                End If

                MainId = CType(rs.Fields("Id").Value, Long)
                If rs.Fields("message").Value Is DBNull.Value = False Then
                    Message = CType(rs.Fields("message").Value, String)
                Else
                    Message = ""
                End If
                IsRequired = CType(rs.Fields("IsRequired").Value, Boolean)
                ' intAttributeType is a string compared with numbers, so "1" > 0 is evaluated
                ' numerically. An attribute with no predefined values (ValueCount 0) and a
                ' positive type becomes a free-text field whose p_Type is always 1, whatever the
                ' stored type.
                If LocalAttributeCount = 0 And intAttributeType > 0 Then
                    Dim TextField As New ctlItemSpecifics2
                    TextField.p_Name = Replace(LocalName, " ", "")
                    TextField.p_FullName = LocalName
                    TextField.p_Type = 1 'intAttributeType
                    With TextField.p_Text
                        ' The text entry keeps the attribute's main id as ItemData and starts with
                        ' an empty name, which the required-field check on OK treats as unfilled.
                        .ItemData = MainId
                        .Name = ""
                    End With
                    With TextField
                        .p_Required = IsRequired
                        .p_Message = Message
                    End With
                    TextField.p_MainId = CType(MainId, Integer)
                    TextField.p_CatsAttributeId = CType(rs.Fields("AttributeID").Value, Integer)
                    TextField.p_ControlIndex = NumControls

                    FlowPanel.Controls.Add(TextField)
                    ReDim Preserve ControlItems(NumControls + 1)
                    ControlItems(NumControls) = TextField
                    NumControls = NumControls + 1

                End If
                ' Attributes with predefined values and type 1 or 2 become combos. For example,
                ' ValueCount 5 with type "2" gives a combo whose list is filled from the
                ' CatsAttributeValues rows for its main id.
                If LocalAttributeCount > 0 And (intAttributeType = 1 Or intAttributeType = 2) Then
                    Dim ComboField As New ctlItemSpecifics2
                    ComboField.p_Name = Replace(LocalName, " ", "")
                    ComboField.p_FullName = LocalName
                    ComboField.p_Type = intAttributeType
                    With ComboField
                        .p_Required = IsRequired
                        .p_Message = Message
                    End With
                    ComboField.p_MainId = CType(MainId, Integer)
                    ComboField.p_CatsAttributeId = CType(rs.Fields("AttributeID").Value, Integer)
                    ' Every combo reports selection changes to ComboItemChanged, which does
                    ' nothing further when the combo has no child id.
                    AddHandler ComboField.e_ItemComboChange, AddressOf ComboItemChanged

                    ' The child test compares against the control added just before this one. A
                    ' type 2 combo therefore starts disabled and gets a parent id only when its
                    ' parent immediately precedes it.
                    Dim IsAChild As Boolean = CheckIsAChild(CType(rs.Fields("AttributeID").Value, Long), MainId)
                    If IsAChild = True And intAttributeType = 2 Then
                        Dim ParentName As String = GetParentName(CType(rs.Fields("AttributeID").Value, Long))
                        ComboField.Enabled = False
                        ComboField.p_ParentId = GetParentId(CType(rs.Fields("AttributeID").Value, Long))
                    End If
                    ' IsAChild is reused for a separate question: whether this main id is a parent
                    ' in CatsDependencies. If it is, the child's CatsAttributes row id is stored
                    ' for ComboItemChanged.
                    IsAChild = CheckHasAChild(MainId)
                    If IsAChild = True And intAttributeType = 2 Then
                        Dim ChildAttrId As Long = GetChildId(MainId)
                        ComboField.p_ChildId = ChildAttrId
                    End If

                    SQL = "Select * from CatsAttributeValues where ID=" & MainId.ToString
                    rs2.Open(SQL)
                    Do Until rs2.EOF = True
                        ' Each value row is passed to p_Text with FieldAttribute as text and
                        ' FieldAttributeID as item data.
                        ComboField.p_Text = New ComboListBox(CType(rs2.Fields("FieldAttribute").Value, String), rs2.Fields("FieldAttributeID").Value)
                        rs2.MoveNext()
                    Loop
                    rs2.Close()
                    ComboField.p_ControlIndex = NumControls
                    FlowPanel.Controls.Add(ComboField)
                    ReDim Preserve ControlItems(NumControls + 1)
                    ControlItems(NumControls) = ComboField
                    NumControls = NumControls + 1
                End If
                ' Type 3 attributes become checkbox lists whatever their value count, each box
                ' carrying its value text and FieldAttributeID in a cItemSpecifc.
                If intAttributeType = 3 Then
                    Dim CheckboxField As New ctlItemSpecifics2
                    CheckboxField.p_Name = Replace(LocalName, " ", "")
                    CheckboxField.p_FullName = LocalName
                    CheckboxField.p_Type = intAttributeType
                    With CheckboxField
                        .p_Required = IsRequired
                        .p_Message = Message
                    End With
                    CheckboxField.p_MainId = CType(MainId, Integer)
                    CheckboxField.p_CatsAttributeId = CType(rs.Fields("AttributeID").Value, Integer)

                    SQL = "Select * from CatsAttributeValues where ID=" & MainId.ToString
                    rs2.Open(SQL)

                    Do Until rs2.EOF = True
                        Dim MyChk As New cItemSpecifc
                        MyChk.attributeId = CType(rs2.Fields("FieldAttributeID").Value, Int32)
                        MyChk.attributeText = CType(rs2.Fields("FieldAttribute").Value, String)
                        CheckboxField.addCheckboxItem(MyChk)
                        rs2.MoveNext()
                    Loop
                    rs2.Close()

                    CheckboxField.p_ControlIndex = NumControls
                    FlowPanel.Controls.Add(CheckboxField)
                    ReDim Preserve ControlItems(NumControls + 1)
                    ControlItems(NumControls) = CheckboxField
                    NumControls = NumControls + 1
                End If
                rs.MoveNext()
            Loop
            rs.Close()
        Catch ex As Exception
            ' A failure stops the remaining rows and is reported through MsgBox2 as a program
            ' error. Any recordset that is still open is then closed, so neither is left open on
            ' the shared connection.
            MsgBox2.MsgBox3(ex.Message, "frmListingSpecifics.FillValues", MsgBox2.MsgType.ProgramError)
            If rs.State = ObjectStateEnum.adStateOpen Then rs.Close()
            If rs2.State = ObjectStateEnum.adStateOpen Then rs2.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the DomainName of the CatsAttributes row whose ID equals the dependency's Id for the
    ''' given child attribute id, or an empty string when no dependency names that child.
    ''' </summary>
    Private Function GetParentName(ByVal id As Long) As String

        Dim rs As New Recordset
        rs.ActiveConnection = [Global].cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic

        Dim SQL As String = "Select * from CatsDependencies,CatsAttributes where CatsDependencies.ChildAttrId=" & id.ToString & _
            " AND CatsAttributes.ID=CatsDependencies.Id"
        rs.Open(SQL)
        If rs.EOF = True Then
            GetParentName = ""
        Else
            GetParentName = CType(rs.Fields("DomainName").Value, String)
        End If
        rs.Close()
    End Function
    ''' <summary>
    ''' Same lookup as GetParentName, but it returns the dependency's Id, the parent's main id.
    ''' </summary>
    Private Function GetParentId(ByVal id As Long) As Long

        Dim rs As New Recordset
        rs.ActiveConnection = [Global].cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic

        Dim SQL As String = "Select * from CatsDependencies,CatsAttributes where CatsDependencies.ChildAttrId=" & id.ToString & _
            " AND CatsAttributes.ID=CatsDependencies.Id"
        rs.Open(SQL)
        If rs.EOF = True Then
            GetParentId = CType("", Long)
        Else
            GetParentId = CType(rs.Fields("CatsDependencies.Id").Value, Long)
        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' Returns True only when the previous control's main id is recorded as a parent of this
    ''' attribute id; it is always False for the first control.
    ''' </summary>
    Private Function CheckIsAChild(ByVal id As Long, ByVal AttId As Long) As Boolean
        Dim rs As New Recordset
        rs.ActiveConnection = [Global].cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic

        Dim SQL As String
        If NumControls > 0 Then
            SQL = "Select * from CatsDependencies where ChildAttrId=" & id.ToString & " and id=" & ControlItems(NumControls - 1).p_MainId.ToString
        Else
            Return False
        End If
        rs.Open(SQL)
        If rs.EOF = True Then
            rs.Close()
            Return False
        Else
            rs.Close()
            Return True
        End If
    End Function
    ''' <summary>
    ''' True when any dependency row has this main id as its parent.
    ''' </summary>
    Private Function CheckHasAChild(ByVal id As Long) As Boolean
        Dim rs As New Recordset
        rs.ActiveConnection = [Global].cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic

        Dim SQL As String = "Select * from CatsDependencies where CatsDependencies.Id=" & id.ToString
        rs.Open(SQL)
        If rs.EOF = True Then
            CheckHasAChild = False
        Else
            CheckHasAChild = True
        End If
        rs.Close()
    End Function
    ''' <summary>
    ''' Maps a parent main id to the CatsAttributes row id of its child attribute, or -1 when no
    ''' child row is found.
    ''' </summary>
    Private Function GetChildId(ByVal id As Long) As Long
        Dim rs As New Recordset
        rs.ActiveConnection = [Global].cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic

        Dim SQL As String = "Select * from CatsDependencies,CatsAttributes where CatsDependencies.Id=" & id.ToString & " and CatsAttributes.AttributeId=CatsDependencies.ChildAttrId"
        rs.Open(SQL)
        If rs.EOF = False Then
            GetChildId = CType(rs.Fields("CatsAttributes.ID").Value, Long)
        Else
            GetChildId = -1
        End If

        rs.Close()
    End Function

    Private Sub frmListingSpecifics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
        FlowPanel.Controls.Clear()
        FlowPanel.AutoSize = False
        Call FillValues(m_catid)

        ' The controls must exist before this runs, since restoring matches saved attributes
        ' against ControlItems.
        LoadPreviousValues()
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Validates required fields, then rebuilds [Global].attributeSetArray as a new collection
    ''' holding one attribute set for m_catid, discarding its earlier contents.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim attr As AttributeType
        Dim attrSetType As AttributeSetType

        Dim i, i5, i7 As Integer
        i5 = 0

        i7 = 0


        ''Checks for all required fields to be filled in. If not isliing highlighted
        For i = i7 To NumControls - 1
            ' Text fields count as empty when their entry name is "", and combos when the "-"
            ' placeholder is selected. The first empty one gets focus and the dialog stays open;
            ' checkbox fields are not checked.
            If ControlItems(i).p_Required = True Then
                If ControlItems(i).p_Type = 1 Then
                    If ControlItems(i).p_Text.Name = "" Then
                        MsgBox2.MsgBoxA(ControlItems(i).p_FullName & " is a required field")
                        ControlItems(i).txtItem.Focus()
                        Exit Sub
                    End If
                ElseIf ControlItems(i).p_Type = 2 Then
                    If ControlItems(i).p_Text.Name = "-" Then
                        MsgBox2.MsgBoxA(ControlItems(i).p_FullName & " is a required field")
                        ControlItems(i).cmbItem.Focus()
                        Exit Sub
                    End If
                End If
            End If
        Next
        ' A primary form reports 0 here, whatever the Primary setter set earlier.
        If m_primary = True Then PrimarySecondaryInt = 0
        [Global].attributeSetArray = New AttributeSetTypeCollection

        ''Now fills the attributeset array
        attrSetType = New AttributeSetType
        attrSetType.Attribute = New AttributeTypeCollection

        ' The set id comes from [Global].GetCharacteristicsSet for the current category.
        attrSetType.attributeSetID = CType([Global].GetCharacteristicsSet(m_catid), Integer)

        Dim cItemSpecificCollection As Collection
        Dim cItemSpecific As cItemSpecifc
        For i = i5 To NumControls - 1
            ' Empty text fields and combos left on "-" add no attribute, while checkbox fields
            ' always pass.
            If ControlItems(i).p_Text.Name <> "" Or ControlItems(i).p_Type = 3 Then
                If (ControlItems(i).p_Text.Name <> "" And ControlItems(i).p_Text.Name <> "-") Or ControlItems(i).p_Type = 3 Then

                    If ControlItems(i).p_Type = 3 Then
                        cItemSpecificCollection = ControlItems(i).getCheckboxItems
                        cItemSpecific = New cItemSpecifc
                        attr = New AttributeType
                        attr.attributeID = ControlItems(i).p_CatsAttributeId
                        attr.attributeLabel = ControlItems(i).p_FullName
                        attr.Value = New ValTypeCollection
                        ' Each item returned by getCheckboxItems becomes one value with the
                        ' literal "yes" and the item's attribute id.
                        For Each cItemSpecific In cItemSpecificCollection
                            Dim val As New ValType
                            val.ValueLiteral = "yes"
                            val.ValueID = cItemSpecific.attributeId
                            attr.Value.Add(val)
                        Next
                        attrSetType.Attribute.Add(attr)
                    Else
                        attr = New AttributeType
                        attr.attributeID = ControlItems(i).p_CatsAttributeId
                        attr.attributeLabel = ControlItems(i).p_FullName
                        attr.Value = New ValTypeCollection
                        Dim val As New ValType
                        ' The field's displayed name is sent as the literal and its ItemData as
                        ' the value id. For a text field, that ItemData is the main id set in
                        ' FillValues unless LoadPreviousValues replaced the entry.
                        val.ValueLiteral = ControlItems(i).p_Text.Name
                        If val.ValueLiteral = "-" Or val.ValueLiteral = "" Then
                            val.ValueID = -10
                        Else
                            val.ValueID = CType(ControlItems(i).p_Text.ItemData, Integer)
                        End If

                        attr.Value.Add(val)
                        attrSetType.Attribute.Add(attr)
                    End If
                End If
            End If
        Next

        [Global].attributeSetArray.Add(attrSetType)

        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub
    ''' <summary>
    ''' Copies values saved in [Global].attributeSetArray back into the controls whose
    ''' p_CatsAttributeId equals each saved attribute id. Only the first matching control is set for
    ''' each value.
    ''' </summary>
    Private Sub LoadPreviousValues()
        If [Global].attributeSetArray Is Nothing Then Exit Sub

        Dim attrsettype As AttributeSetType
        Dim attrType As AttributeType

        Dim i, attrib, LocalAttr As Integer
        Dim ch As Integer = 0
        Dim ctname, LocalName As String
        Dim val As ValType

        For Each attrsettype In [Global].attributeSetArray
            ch = attrsettype.attributeSetID
            For Each attrType In attrsettype.Attribute
                attrib = 0
                ctname = ""
                attrib = attrType.attributeID
                ctname = attrType.attributeLabel
                For Each val In attrType.Value
                    LocalName = ""
                    LocalAttr = 0
                    If val.ValueIDSpecified = True Then
                        LocalAttr = val.ValueID
                    Else
                        ' A value without a specified id uses -99, which is then passed to
                        ' setCheckBoxItem for checkbox fields.
                        LocalAttr = -99
                    End If
                    LocalName = val.ValueLiteral
                    For i = 0 To NumControls - 1
                        If attrib = ControlItems(i).p_CatsAttributeId Then
                            ''Now if the type equals 1 then its a text box
                            Dim findex As Integer
                            If ControlItems(i).p_Type = 1 Then
                                ' A text field gets the saved literal back, with item data 0.
                                ControlItems(i).p_Text = New ComboListBox(LocalName, 0)
                                Exit For
                            ElseIf ControlItems(i).p_Type = 3 Then
                                ControlItems(i).setCheckBoxItem(LocalAttr)
                                Exit For
                            Else
                                ' FindString returns the first item whose text begins with the
                                ' literal, ignoring case, or -1 when none does, and -1 leaves the
                                ' combo with no selection.
                                findex = ControlItems(i).cmbItem.FindString(LocalName)
                                ControlItems(i).cmbItem.SelectedIndex = findex
                                Exit For
                            End If
                        End If
                    Next
                Next
            Next
        Next

    End Sub
End Class
