''' <summary>
''' One item-specific field of frmListingSpecifics: p_Type 1 is a text box, 2 a drop-down whose
''' first entry "-" (item data -1) means nothing chosen, and 3 a list of check boxes, each a
''' cItemSpecifc.
''' </summary>
Public Class ctlItemSpecifics2
    Private m_Name As String = ""
    Private m_FullName As String = ""
    Private m_Message As String = ""
    Private m_Type As Integer = 1
    Private m_Required As Boolean
    Private m_Text As New ComboListBox
    Private m_MainId As Integer
    Private m_CatsAttributeId As Integer
    Private m_ControlIndex As Integer
    Private m_ParentId As Long
    Private m_ChildId As Long

    ''' <summary>
    ''' Raised when the drop-down's choice changes, with the drop-down as sender and this control
    ''' as CtrlDetails.
    ''' </summary>
    Public Event e_ItemComboChange(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal CtrlDetails As Object)

#Region "Property Let/Set/Get "

    Public Property p_Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal value As String)
            m_Name = value
            Me.Name = value
        End Set
    End Property

    Public Property p_FullName() As String
        Get
            Return m_FullName
        End Get
        Set(ByVal value As String)
            m_FullName = value
            ShowLabel()
        End Set
    End Property

    Public Property p_Message() As String
        Get
            Return m_Message
        End Get
        Set(ByVal value As String)
            m_Message = value
            ttMessage.SetToolTip(lblName, value)
            ttMessage.SetToolTip(txtItem, value)
            ttMessage.SetToolTip(cmbItem, value)
            ttMessage.SetToolTip(chkItems, value)
        End Set
    End Property

    ''' <summary>
    ''' Shows the box of the type and empties it.
    ''' </summary>
    Public Property p_Type() As Integer
        Get
            Return m_Type
        End Get
        Set(ByVal value As Integer)
            m_Type = value
            txtItem.Visible = (m_Type = 1)
            cmbItem.Visible = (m_Type = 2)
            chkItems.Visible = (m_Type = 3)
            If m_Type = 3 Then
                Me.Height = chkItems.Bottom + 3
            Else
                Me.Height = 27
            End If
            f_ClearControl()
        End Set
    End Property

    Public Property p_Required() As Boolean
        Get
            Return m_Required
        End Get
        Set(ByVal value As Boolean)
            m_Required = value
            ShowLabel()
        End Set
    End Property

    ''' <summary>
    ''' Setting a text field fills its text; setting a drop-down adds one entry. Reading gives the
    ''' text field's text (Name) with its item data, or the chosen drop-down entry, "-" when none.
    ''' </summary>
    Public Property p_Text() As ComboListBox
        Get
            Select Case m_Type
                Case 1
                    m_Text.Name = txtItem.Text
                    Return m_Text
                Case 2
                    If cmbItem.SelectedItem Is Nothing Then Return New ComboListBox("-", -1)
                    Return CType(cmbItem.SelectedItem, ComboListBox)
                Case Else
                    Return New ComboListBox
            End Select
        End Get
        Set(ByVal value As ComboListBox)
            Select Case m_Type
                Case 1
                    m_Text = value
                    txtItem.Text = value.Name
                Case 2
                    cmbItem.Items.Add(value)
            End Select
        End Set
    End Property

    Public Property p_MainId() As Integer
        Get
            Return m_MainId
        End Get
        Set(ByVal value As Integer)
            m_MainId = value
        End Set
    End Property

    Public Property p_CatsAttributeId() As Integer
        Get
            Return m_CatsAttributeId
        End Get
        Set(ByVal value As Integer)
            m_CatsAttributeId = value
        End Set
    End Property

    Public Property p_ControlIndex() As Integer
        Get
            Return m_ControlIndex
        End Get
        Set(ByVal value As Integer)
            m_ControlIndex = value
        End Set
    End Property

    Public Property p_ParentId() As Long
        Get
            Return m_ParentId
        End Get
        Set(ByVal value As Long)
            m_ParentId = value
        End Set
    End Property

    ''' <summary>
    ''' 0 when no field depends on this one.
    ''' </summary>
    Public Property p_ChildId() As Long
        Get
            Return m_ChildId
        End Get
        Set(ByVal value As Long)
            m_ChildId = value
        End Set
    End Property

#End Region

    Private Sub ShowLabel()
        If m_Required Then
            lblName.Text = m_FullName & " *"
        Else
            lblName.Text = m_FullName
        End If
    End Sub

    ''' <summary>
    ''' Empties the field: a drop-down is left with its "-" entry chosen.
    ''' </summary>
    Public Sub f_ClearControl()
        Select Case m_Type
            Case 1
                txtItem.Text = ""
            Case 2
                cmbItem.Items.Clear()
                cmbItem.Items.Add(New ComboListBox("-", -1))
                cmbItem.SelectedIndex = 0
            Case 3
                chkItems.Items.Clear()
        End Select
    End Sub

    Public Sub addCheckboxItem(ByVal item As cItemSpecifc)
        chkItems.Items.Add(New ComboListBox(item.attributeText, item))
    End Sub

    ''' <summary>
    ''' The checked items, each a cItemSpecifc.
    ''' </summary>
    Public Function getCheckboxItems() As Collection
        Dim col As New Collection
        For Each cb As ComboListBox In chkItems.CheckedItems
            col.Add(cb.ItemData)
        Next
        Return col
    End Function

    Public Sub setCheckBoxItem(ByVal attrId As Integer)
        For i As Integer = 0 To chkItems.Items.Count - 1
            If CType(chkItems.Items(i), ComboListBox).ItemData.attributeId = attrId Then
                chkItems.SetItemChecked(i, True)
            End If
        Next
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbItem.SelectedIndexChanged
        ' Emptying the list leaves no choice, which is no change to report.
        If cmbItem.SelectedItem Is Nothing Then Exit Sub
        RaiseEvent e_ItemComboChange(cmbItem, e, Me)
    End Sub
End Class
