''' <summary>
''' Displays one listing as a tile. Callers push values through the p_ properties, which store them
''' and format the labels, and Start begins a one-second timer whose ticks recolor and rewrite the
''' time-left label from p_EndTime until the text reads "Ended". Formatting depends on call order:
''' p_CurrencyId must come before the price setters to supply their prefix, and p_Bids reads the
''' availability, sold, price and BIN values, so those should be set before it. Clicks on the title,
''' picture, labels and panel raise ControlClicked with the item id and view URL, while the add and
''' remove buttons flip the watched icons and raise AddClicked or RemoveClicked. SetValue and
''' SetCtlVisible marshal text and visibility changes onto the thread that owns the control.
''' </summary>
Public Class ctlItemView
    Private m_title As String
    Private m_price As Single
    Private m_binprice As Single = 0
    Private m_binItem As Boolean
    Private m_shipping As Single
    Private m_bids As Integer
    Private m_timeleft As Long
    Private m_picurl As String
    Private m_fileImage As Image
    ''' <summary>
    ''' p_timeleft compares this with the current UTC time, so it is expected in UTC.
    ''' </summary>
    Private m_endtime As Date
    Private m_shadowcolor As Color
    ''' <summary>
    ''' When True, GetTimeDiff leaves the shadow color alone, so a color set through p_ShadowColor
    ''' stays in place.
    ''' </summary>
    Private m_shadowfixed As Boolean = False
    Private m_itemid As Long
    Private m_buyingitem As Boolean
    Private m_panelcolor As Color
    Private m_CurrencyId As Int32
    Private m_listingType As Integer
    Private m_watchitem As Boolean
    Private m_numSold As Integer = 0
    Private m_numAvailable As Integer = 0
    Private m_Bidding As Boolean = False
    Private m_viewitemURL As String
    Private m_itemCurrencyString As String = ""

    ''' <summary>
    ''' A Windows Forms timer, so its Tick runs on the UI thread and may touch the labels directly.
    ''' </summary>
    Private WithEvents ETTimer As New Timer
    Private ViewTriggered As Boolean = False
    Public Sub Start()
        ' Ticks once a second, so the countdown label refreshes at most one second late.
        ETTimer.Interval = 1000
        ETTimer.Enabled = True
    End Sub

    Public Sub StopTimer()
        ETTimer.Interval = 1000
        ETTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Watched shows the marker and the remove button and hides add; unwatched does the reverse.
    ''' </summary>
    Private Sub SetWatched(ByVal value As Boolean)
        picWatched.Visible = value
        btnAddItem.Visible = Not value
        btnRemoveItem.Visible = value
    End Sub

    Public Property p_watchitem() As Boolean
        Get
            Return m_watchitem
        End Get
        Set(ByVal value As Boolean)
            m_watchitem = value
            If m_watchitem Then
                SetWatched(True)
            Else
                SetWatched(False)
            End If
        End Set
    End Property

    Public Property p_bidding() As Boolean
        Get
            Return m_Bidding
        End Get
        Set(ByVal value As Boolean)
            m_Bidding = value
        End Set
    End Property

    Public Property p_viewitemURL() As String
        Get
            Return m_viewitemURL
        End Get
        Set(ByVal value As String)
            m_viewitemURL = value

        End Set
    End Property

    Public Property p_listingType() As Integer
        Get
            Return m_listingType
        End Get
        Set(ByVal value As Integer)
            m_listingType = value
        End Set
    End Property

    Public Property p_numSold() As Integer
        Get
            Return m_numSold
        End Get
        Set(ByVal value As Integer)
            m_numSold = value

        End Set
    End Property

    Public Property p_numAvailable() As Integer
        Get
            Return m_numAvailable
        End Get
        Set(ByVal value As Integer)
            m_numAvailable = value


        End Set
    End Property

    Public Property p_panelcolor() As Color
        Get
            Return m_panelcolor
        End Get
        Set(ByVal value As Color)
            m_panelcolor = value
            xxx_Panel2.BackColor = m_panelcolor
        End Set
    End Property

    Public Property p_BuyingItem() As Boolean
        Get
            Return m_buyingitem
        End Get
        Set(ByVal value As Boolean)
            m_buyingitem = value
            ' The remove button shows only when the item is watched and not being bought; watched
            ' True with buying True hides it. A later SetWatched(True) shows it again regardless
            ' of this flag.
            btnRemoveItem.Visible = m_watchitem And Not m_buyingitem
        End Set
    End Property

    Public ReadOnly Property p_timeleft() As Long
        Get
            ' Whole minutes from now in UTC to the end time: an end 90 minutes ahead gives 90, and
            ' an ended item gives a negative count. The result is also cached in m_timeleft.
            m_timeleft = DateDiff(Microsoft.VisualBasic.DateInterval.Minute, Now.ToUniversalTime, m_endtime)
            Return m_timeleft
        End Get
    End Property

    Public Property p_CurrencyId() As Int32
        Get
            Return m_CurrencyId
        End Get
        Set(ByVal value As Int32)
            m_CurrencyId = value
            ' The prefix is looked up once here and read by the price, shipping and BIN setters,
            ' so labels formatted earlier keep their old prefix.
            m_itemCurrencyString = mSiteInfo.CurrencyString(m_CurrencyId)
        End Set
    End Property

    Public Property p_ItemId() As Long
        Get
            Return m_itemid
        End Get
        Set(ByVal value As Long)
            m_itemid = value
        End Set
    End Property

    Public Property p_ShadowFixed() As Boolean
        Get
            Return m_shadowfixed
        End Get
        Set(ByVal value As Boolean)
            m_shadowfixed = value
        End Set
    End Property

    Public Property p_ShadowColor() As Color
        Get
            Return m_shadowcolor
        End Get
        Set(ByVal value As Color)
            m_shadowcolor = value
            xxx_Shadow.BackColor = m_shadowcolor
        End Set
    End Property

    Public Property p_EndTime() As Date
        Get
            Return m_endtime
        End Get
        Set(ByVal value As Date)
            m_endtime = value
        End Set
    End Property

    Public Property p_Price() As String
        Get
            Return m_price
        End Get
        Set(ByVal value As String)
            m_price = value
            ' The text converts to Single, so "12.5" shows as the prefix followed by "12.50"; text
            ' that is not a number throws.
            lblPrice.Text = m_itemCurrencyString & Format(m_price, "0.00")
        End Set
    End Property

    Public Property p_Shipping() As String
        Get
            Return m_shipping
        End Get
        Set(ByVal value As String)
            m_shipping = value
            ' A negative shipping value shows "-.--" instead of an amount.
            If m_shipping < 0 Then
                lblShipping.Text = m_itemCurrencyString & "-.--"
            Else
                lblShipping.Text = m_itemCurrencyString & Format(m_shipping, "0.00")
            End If

        End Set
    End Property


    Public Property p_BinPrice() As String
        Get
            Return m_binprice
        End Get
        Set(ByVal value As String)
            m_binprice = value
            lblBinPrice.Text = m_itemCurrencyString & Format(m_binprice, "0.00")
        End Set
    End Property

    Public Property p_BinItem() As Boolean
        Get
            Return m_binItem
        End Get
        Set(ByVal value As Boolean)
            m_binItem = value
        End Set
    End Property

    Delegate Sub SetItem(ByVal ctl As Control, ByVal ctlValue As String)
    Private Sub SetValue(ByVal ctl As Control, ByVal ctlValue As String)
        Try
            Dim d As New SetItem(AddressOf SetText)
            ' Invoke runs SetText on the control's own thread and waits for it. Any exception,
            ' such as a control with no window handle yet, is discarded and the text simply does
            ' not change.
            Me.Invoke(d, New Object() {ctl, ctlValue})
        Catch ex As Exception

        End Try

    End Sub

    Private Sub SetText(ByVal ctl As Control, ByVal ctlvalue As String)
        ctl.Text = ctlvalue
    End Sub

    Delegate Sub SetVisible(ByVal ctl As Control, ByVal ctlValue As Boolean)
    Private Sub SetCtlVisible(ByVal ctl As Control, ByVal ctlValue As Boolean)
        Try
            Dim d As New SetVisible(AddressOf SetCtlVisibleInner)
            ' Same pattern as SetValue: a failed Invoke leaves visibility unchanged.
            Me.Invoke(d, New Object() {ctl, ctlValue})
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SetCtlVisibleInner(ByVal ctl As Control, ByVal ctlvalue As Boolean)
        ctl.Visible = ctlvalue
    End Sub

    Public Property p_Bids() As Integer
        Get
            Return m_bids
        End Get
        Set(ByVal value As Integer)
            ' Listings with stock show availability instead of bids: 3 available and 2 sold gives
            ' "Available 3 of 5", and the bid value passed in is not stored.
            If m_numAvailable > 0 Then
                lblBids.Text = "Available " & m_numAvailable.ToString & " of " & (m_numAvailable + m_numSold).ToString
            Else
                m_bids = value
                ' Negative counts are clamped to zero before display.
                If m_bids < 0 Then m_bids = 0
                lblBids.Text = m_bids.ToString & " Bids"
            End If

            ' When the BIN price equals the current price, only the BIN label and icon show and
            ' the bids and price labels are hidden; the other branches do not show them again.
            If m_binprice = m_price And m_binprice > 0 Then
                lblBinPrice.Visible = True
                picBIN.Visible = True
                lblBids.Visible = False
                lblPrice.Visible = False
            ElseIf m_binprice > 0 And m_bids = 0 Then
                lblBinPrice.Visible = True
                picBIN.Visible = True
            ElseIf m_binItem Then
                picBIN.Visible = True
                lblBinPrice.Visible = True
            Else
                picBIN.Visible = False
                lblBinPrice.Visible = False
            End If
        End Set
    End Property

    Public Property p_itemTitle() As String
        Get
            Return m_title
        End Get
        Set(ByVal value As String)
            'value is the Title
            m_title = value
            ' This shared setting turns off cross-thread checks for every control in the process,
            ' not only this one.
            Control.CheckForIllegalCrossThreadCalls = False
            lblTitle.Text = m_title

            Exit Property

        End Set
    End Property

    Public Property p_picURL() As String
        Get
            Return m_picurl
        End Get
        Set(ByVal value As String)
            'value is the picture url
            m_picurl = value
            ' A copy is shown, so the file is not kept open, and the copy shown before is released.
            ' FromFile throws if the path is missing or is not an image.
            Dim oldImage As Image = m_fileImage
            Using loadedImage As Image = Bitmap.FromFile(m_picurl)
                m_fileImage = New Bitmap(loadedImage)
            End Using
            picBox.Image = m_fileImage
            ' The old image is disposed only after the box shows the new one, so the box never
            ' paints a disposed image.
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End Set
    End Property

    Public Property p_picimage() As Image
        Get
            ' Returns the box's own copy, not the object passed to the setter.
            Return picBox.Image
        End Get
        Set(ByVal value As Image)
            ' Mono's libgdiplus paints a 24bpp image in this picture box as white (as in ctlPicView), so
            ' a 32bpp copy is shown.
            If Not value Is Nothing Then value = New Bitmap(value)
            picBox.Image = value
        End Set
    End Property

    Private Function GetTimeDiff(ByVal inTime As Date) As String
        Dim diff As Long
        ' The thresholds below treat diff as seconds: 300 gives red, 1800 orange, and 7200 green
        ' text with a light gray shadow, while anything below zero is salmon.
        diff = GetTimeDiffSeconds(inTime)

        If diff < 0 Then
            lblTimeLeft.ForeColor = Color.Salmon
            If Not m_shadowfixed Then
                xxx_Shadow.BackColor = Color.Salmon
            End If

        ElseIf diff < 600 Then  '10 mins
            lblTimeLeft.ForeColor = Color.Red
            If Not m_shadowfixed Then
                xxx_Shadow.BackColor = Color.Red
            End If
        ElseIf diff < 3600 Then  '60 mins
            lblTimeLeft.ForeColor = Color.Orange
            If Not m_shadowfixed Then
                xxx_Shadow.BackColor = Color.Orange
            End If
        Else
            lblTimeLeft.ForeColor = Color.Green
            If Not m_shadowfixed Then
                xxx_Shadow.BackColor = Color.LightGray
            End If
        End If

        Return SecsToString(diff)
    End Function

    ''' <summary>
    ''' Splits minutes into days, hours and minutes, leaving each unit out when it is zero: 1500
    ''' gives "1d " (1500 - 1440 = 60), then "1h ", and since 0 minutes remain no "m" part is added.
    ''' </summary>
    Private Function MinsToString(ByVal Mins As Long) As String
        Dim TimeString As String = ""
        If Mins \ 1440 > 0 Then
            TimeString = TimeString & (Mins \ 1440) & "d "
            Mins -= (Mins \ 1440) * 1440
        End If
        If Mins \ 60 > 0 Then
            TimeString = TimeString & (Mins \ 60) & "h "
            Mins -= (Mins \ 60) * 60
        End If
        If Mins > 0 Then
            TimeString = TimeString & (Mins) & "m"
        End If
        ' At zero or negative minutes no part is added, because -5 \ 1440 is 0 in integer
        ' division, so the result is "Ended".
        If TimeString = "" And Mins <= 0 Then
            TimeString = "Ended"
        End If
        If TimeString = "" Then
            TimeString = "< 1m"
        End If

        Return TimeString
    End Function

    ''' <summary>
    ''' ControlClicked carries the view URL so a handler can open the item without looking it up.
    ''' </summary>
    Public Event ControlClicked(ByVal ItemId As Long, ByVal ViewItemURL As String)
    Public Event RemoveClicked(ByVal ItemId As Long)
    Public Event AddClicked(ByVal ItemId As Long)

    Private Sub TableLayoutPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub ctlItemView_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Stops ticks after disposal, when the labels they update are already disposed.
        ETTimer.Enabled = False
    End Sub

    Private Sub ctlItemView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub ETTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ETTimer.Tick
        lblTimeLeft.Text = GetTimeDiff(m_endtime)
        ' The timer stops only when SecsToString's text is exactly "Ended"; any other text keeps
        ' it ticking.
        If lblTimeLeft.Text = "Ended" Then
            ETTimer.Enabled = False
        End If
    End Sub

    Private Sub lblTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTitle.Click
        RaiseEvent ControlClicked(m_itemid, m_viewitemURL)
    End Sub

    Private Sub picBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBox.Click
        RaiseEvent ControlClicked(m_itemid, m_viewitemURL)
    End Sub

    Private Sub Panel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xxx_Panel2.Click
        RaiseEvent ControlClicked(m_itemid, m_viewitemURL)
    End Sub

    Private Sub lblBids_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBids.Click
        RaiseEvent ControlClicked(m_itemid, m_viewitemURL)
    End Sub

    Private Sub lblPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPrice.Click
        RaiseEvent ControlClicked(m_itemid, m_viewitemURL)
    End Sub

    Private Sub btnRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveItem.Click
        ' Only the icons change here; m_watchitem keeps its value until a caller sets p_watchitem.
        SetWatched(False)
        RaiseEvent RemoveClicked(m_itemid)
    End Sub

    Private Sub btnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItem.Click
        ' Mirrors the remove handler: the icons flip first, then the item id is passed to
        ' AddClicked.
        SetWatched(True)
        RaiseEvent AddClicked(m_itemid)

    End Sub

    Private Sub picBIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBIN.Click
        RaiseEvent ControlClicked(m_itemid, m_viewitemURL)
    End Sub

    Private Sub picWatched_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picWatched.Click
        RaiseEvent ControlClicked(m_itemid, m_viewitemURL)
    End Sub

    Private Sub lblBinPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBinPrice.Click
        RaiseEvent ControlClicked(m_itemid, m_viewitemURL)
    End Sub

    Private Sub lblShipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShipping.Click
        RaiseEvent ControlClicked(m_itemid, m_viewitemURL)
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        ' Label1 opens the item like the other display parts of the tile.
        RaiseEvent ControlClicked(m_itemid, m_viewitemURL)
    End Sub
End Class
