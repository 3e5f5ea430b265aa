''' <summary>
''' A user control that shows one template as a tile: its picture, author, a rating bar, a downloads
''' bar and a coloured shadow panel. Most property setters store the value and push it straight into
''' the matching child control. p_Big switches between a wide and a narrow layout through SetSize.
''' The Select and Remove buttons flip p_Selected, which swaps which button is visible, and then
''' raise TemplateAdded or TemplateRemoved with the template id so the hosting form can update its
''' own list.
''' </summary>
Public Class ctlSelectTemplate

  Dim m_TemplateFilename As String
  Dim m_PicFilename As String
  Dim m_Rating As Integer
  Dim m_Downloads As Integer
  Dim m_TemplateId As Long
  Dim m_CatId As Long
  Dim m_ShadowColor As Drawing.Color
  Dim m_picImage As Image
  ''' <summary>
  ''' Chooses the layout. True gives the wide 467-pixel tile and False the narrow 279-pixel one.
  ''' </summary>
  Dim m_Big As Boolean
  Dim m_Author As String
  Dim m_Selected As Boolean
  Dim m_Version As Integer
  ''' <summary>
  ''' Only hides the Select button. It leaves m_Selected and the Remove button alone, so a later
  ''' p_Selected assignment can show the Select button again.
  ''' </summary>
  Dim m_AlreadySelected As Boolean

  Public Property p_AlreadySelected() As Boolean
    Get
      Return m_AlreadySelected
    End Get
    Set(ByVal value As Boolean)
      m_AlreadySelected = value
      btnSelect.Visible = Not m_AlreadySelected
    End Set
  End Property

  Public Property p_Version() As Integer
    Get
      Return m_Version
    End Get
    Set(ByVal value As Integer)
      m_Version = value
    End Set
  End Property

  Public Property p_Selected() As Boolean
    Get
      Return m_Selected
    End Get
    Set(ByVal value As Boolean)
      m_Selected = value
      SetSelected(m_Selected)
    End Set
  End Property

  Public Property p_Author() As String
    Get
      Return m_Author
    End Get
    Set(ByVal value As String)
      m_Author = value
      lblAuthor.Text = m_Author
    End Set
  End Property


  Public Property p_Big() As Boolean
    Get
      Return m_Big
    End Get
    Set(ByVal value As Boolean)
      m_Big = value
      SetSize(m_Big)
    End Set
  End Property

  Public Property p_PicFilename() As String
    Get
      Return m_PicFilename
    End Get
    Set(ByVal value As String)
      m_PicFilename = value
    End Set
  End Property

  Public Property p_Rating() As Integer
    Get
      Return m_Rating
    End Get
    Set(ByVal value As Integer)
      m_Rating = value
      prgRating.Value = m_Rating 'make sure to set when set
    End Set
  End Property

  Public Property p_Downloads() As Integer
    Get
      Return m_Downloads
    End Get
    Set(ByVal value As Integer)
      m_Downloads = value
      prgDownloads.Value = m_Downloads 'make sure to set when set
    End Set
  End Property

  Public Property p_TemplateId() As Integer
    Get
      Return m_TemplateId
    End Get
    Set(ByVal value As Integer)
      m_TemplateId = value
    End Set
  End Property

  Public Property p_CatId() As Integer
    Get
      Return m_CatId
    End Get
    Set(ByVal value As Integer)
      m_CatId = value
    End Set
  End Property

  Public Property p_ShadowColor() As Drawing.Color
    Get
      Return m_ShadowColor
    End Get
    Set(ByVal value As Drawing.Color)
      m_ShadowColor = value
      Shadow.BackColor = m_ShadowColor 'make sure to set when set
    End Set
  End Property

  Public Property p_PicImage() As Image
    Get
      Return m_picImage
    End Get
    Set(ByVal value As Image)
      m_picImage = value
      PicImage.Image = m_picImage
    End Set
  End Property


  ''' <summary>
  ''' The height stays 375 in both layouts and only the widths change. In both layouts Remove sits
  ''' 47 pixels left of Select. In the wide layout AutoSize makes the picture box match the image's
  ''' own size, overriding the 405x269 set just above. In the narrow layout the image is stretched
  ''' into 189x323.
  ''' </summary>
  Private Sub SetSize(ByVal Big As Boolean)
    If Big = True Then
      Me.Size = New System.Drawing.Size(467, 375)
      Panel1.Size = New System.Drawing.Size(446, 358)
      Shadow.Size = New System.Drawing.Size(446, 358)
      FlowLayoutPanel1.Size = New System.Drawing.Size(440, 286)
      PicImage.Size = New System.Drawing.Size(405, 269)
      PicImage.SizeMode = PictureBoxSizeMode.AutoSize
      btnSelect.Location = New Point(400, 310)
      btnRemove.Location = New Point(353, 310)
    Else
      Me.Size = New System.Drawing.Size(279, 375)
      Panel1.Size = New System.Drawing.Size(259, 358)
      Shadow.Size = New System.Drawing.Size(259, 358)
      FlowLayoutPanel1.Size = New System.Drawing.Size(217, 286)
      PicImage.Size = New System.Drawing.Size(189, 323)
      PicImage.SizeMode = PictureBoxSizeMode.StretchImage
      btnSelect.Location = New Point(217, 317)
      btnRemove.Location = New Point(170, 317)
    End If
  End Sub

  ''' <summary>
  ''' Exactly one of the two buttons is visible, so a tile is always either addable or removable.
  ''' </summary>
  Private Sub SetSelected(ByVal Selected As Boolean)
    btnSelect.Visible = Not Selected
    btnRemove.Visible = Selected
  End Sub

  Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
    ' The selected state is set before the event is raised, so the buttons have already swapped
    ' when handlers run.
    p_Selected = True
    RaiseEvent TemplateAdded(m_TemplateId)
  End Sub

  Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
    p_Selected = False
    RaiseEvent TemplateRemoved(m_TemplateId)
  End Sub

  ''' <summary>
  ''' The ids are Long to match m_TemplateId.
  ''' </summary>
  Public Event TemplateAdded(ByVal TemplateId As Long)
  Public Event TemplateRemoved(ByVal TemplateId As Long)

End Class
