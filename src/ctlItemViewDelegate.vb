''' <summary>
''' A user control that shows one listing: its title, price, shipping, buy-it-now price, bid or
''' quantity text, picture and a live countdown to its end time. Callers set properties; each setter
''' stores the value in a field and pushes text, color or visibility onto a child control, mostly
''' through Invoke with the delegates declared below so the change runs on the control's own thread.
''' Some setters read fields set by others, so set p_CurrencyId before the price properties, and set
''' p_numAvailable, p_numSold, p_Price, p_BinPrice and p_BinItem before p_Bids. Start enables a
''' one-second timer whose Tick recolors the time label and shadow by urgency and rewrites the
''' countdown, and it stops the timer once the text is "Ended". Clicks on the item raise
''' ControlClicked, and the add and remove buttons raise AddClicked and RemoveClicked, each with the
''' item id.
''' </summary>
Public Class ctlItemViewDelegate

    Private m_title As String
    Private m_price As Single
    ''' <summary>
    ''' Zero means no buy-it-now price; p_Bids only treats a positive value as one.
    ''' </summary>
    Private m_binprice As Single = 0
    Private m_binItem As Boolean
    Private m_shipping As Single
    Private m_bids As Integer
    Private m_timeleft As Long
    Private m_picurl As String
    Private m_endtime As DateTime
    Private m_shadowcolor As Color
    ''' <summary>
    ''' When True, GetTimeDiff leaves the shadow color alone, so the color from p_ShadowColor stays.
    ''' </summary>
    Private m_shadowfixed As Boolean = False

    Private m_itemid As Long
    Private m_buyingitem As Boolean
    Private m_panelcolor As Color

    Private m_CurrencyId As Integer
    Private m_listingType As Integer
    Private m_watchitem As Boolean
    Private m_picimage As Image
    Private m_fileImage As Image

    ''' <summary>
    ''' When m_numAvailable is above zero, p_Bids shows a quantity line built from these two counts
    ''' instead of a bid count.
    ''' </summary>
    Private m_numSold As Integer = 0
    Private m_numAvailable As Integer = 0
    ''' <summary>
    ''' When True, GetTimeDiff opens a web window for the item once fewer than ten minutes remain.
    ''' </summary>
    Private m_Bidding As Boolean = False

    Private m_viewitemURL As String
    ''' <summary>
    ''' Prefix for every price label, filled by p_CurrencyId; it stays empty until that property is
    ''' set.
    ''' </summary>
    Private m_itemCurrencyString As String = ""

    Private WithEvents ETTimer As New Timer()

    Public Event ControlClicked(ByVal ItemId As Long, ByVal ViewItemURL As String)
    Public Event RemoveClicked(ByVal ItemId As Long)
    Public Event AddClicked(ByVal ItemId As Long)

    ''' <summary>
    ''' Set once the web window has been opened and never reset, so each control opens it at most
    ''' once.
    ''' </summary>
    Private ViewTriggered As Boolean = False

    ''' <summary>
    ''' Keeps the watched icon and the remove button shown together and the add button opposite
    ''' them; it touches controls directly, so it must run on the UI thread.
    ''' </summary>
    Private Sub SetWatched(ByVal value As Boolean)

        picWatched.Visible = value
        btnAddItem.Visible = Not value
        btnRemoveItem.Visible = value

    End Sub

    ''' <summary>
    ''' Marshals SetText onto the control's thread; any exception, such as Invoke before the handle
    ''' exists, is swallowed and the text is simply not set.
    ''' </summary>
    Private Sub SetValue(ByVal ctl As Control, ByVal ctlValue As String)

        Try
            Dim SetItem As New DelegateSetItem(AddressOf SetText)
            Invoke(SetItem, ctl, ctlValue)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs on the calling thread; the color setters reach it through Invoke, while GetTimeDiff
    ''' calls it directly from the timer tick.
    ''' </summary>
    Private Sub SetColor(ByVal ctl As Control, ByVal ctlValue As Drawing.Color, ByVal ForeColor As Boolean)

        Try
            If ForeColor Then
                ctl.ForeColor = ctlValue
            Else
                ctl.BackColor = ctlValue
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub SetText(ByVal ctl As Control, ByVal ctlvalue As String)

        ctl.Text = ctlvalue

    End Sub

    Private Sub SetCtlVisible(ByVal ctl As Control, ByVal ctlValue As Boolean)

        Try
            Dim SetVis As New DelegateSetVisible(AddressOf SetCtlVisibleInner)
            Invoke(SetVis, ctl, ctlValue)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub SetCtlVisibleInner(ByVal ctl As Control, ByVal ctlvalue As Boolean)

        ctl.Visible = ctlvalue


    End Sub

    ''' <summary>
    ''' The label first updates one interval after this call, not at once.
    ''' </summary>
    Public Sub Start()

        ETTimer.Interval = 1000
        ETTimer.Enabled = True


    End Sub


    Public Sub StopTimer()

        ETTimer.Interval = 1000
        ETTimer.Enabled = False


    End Sub

    Public Property p_watchitem() As Boolean
        Get
            p_watchitem = m_watchitem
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
            p_bidding = m_Bidding
        End Get
        Set(ByVal value As Boolean)
            m_Bidding = value
        End Set
    End Property

    Public Property p_viewitemURL() As String
        Get
            p_viewitemURL = m_viewitemURL
        End Get
        Set(ByVal value As String)
            m_viewitemURL = value
        End Set
    End Property

    Public Property p_listingType() As Integer
        Get
            p_listingType = m_listingType
        End Get
        Set(ByVal value As Integer)
            m_listingType = value
        End Set
    End Property

    Public Property p_numSold() As Integer
        Get
            p_numSold = m_numSold
        End Get
        Set(ByVal value As Integer)
            m_numSold = value
        End Set
    End Property

    Public Property p_numAvailable() As Integer
        Get
            p_numAvailable = m_numAvailable
        End Get
        Set(ByVal value As Integer)
            m_numAvailable = value
        End Set
    End Property

    Public Property p_panelcolor() As Color
        Get
            p_panelcolor = m_panelcolor
        End Get
        Set(ByVal value As Color)
            m_panelcolor = value
            Try
                Dim SetColorDelg As New DelegateSetColor(AddressOf SetColor)
                Invoke(SetColorDelg, Panel2, m_panelcolor, False)
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Hides the remove button while the item is being bought, even if watched; setting p_watchitem
    ''' afterwards shows it again through SetWatched.
    ''' </summary>
    Public Property p_BuyingItem() As Boolean
        Get
            p_BuyingItem = m_buyingitem
        End Get
        Set(ByVal value As Boolean)
            m_buyingitem = value
            SetCtlVisible(btnRemoveItem, m_watchitem And Not m_buyingitem)
        End Set
    End Property

    ''' <summary>
    ''' Whole minutes from the current UTC time to m_endtime, which is therefore compared as a UTC
    ''' value; it goes negative after the end.
    ''' </summary>
    Public ReadOnly Property p_timeleft() As Long
        Get
            m_timeleft = DateDiff(DateInterval.Minute, Now.ToUniversalTime, m_endtime)
            p_timeleft = m_timeleft
        End Get
    End Property

    ''' <summary>
    ''' Price labels are formatted when their own setters run, so changing the currency later does
    ''' not relabel prices already shown.
    ''' </summary>
    Public Property p_CurrencyId() As Integer
        Get
            p_CurrencyId = m_CurrencyId
        End Get
        Set(ByVal value As Integer)
            m_CurrencyId = value
            m_itemCurrencyString = mSiteInfo.CurrencyString(m_CurrencyId)
        End Set
    End Property

    Public Property p_ItemId() As Long
        Get
            p_ItemId = m_itemid
        End Get
        Set(ByVal value As Long)
            m_itemid = value
        End Set
    End Property

    Public Property p_ShadowFixed() As Boolean
        Get
            p_ShadowFixed = m_shadowfixed
        End Get
        Set(ByVal value As Boolean)
            m_shadowfixed = value
        End Set
    End Property

    Public Property p_ShadowColor() As Drawing.Color
        Get
            p_ShadowColor = m_shadowcolor
        End Get
        Set(ByVal value As Drawing.Color)
            m_shadowcolor = value
            Try
                Dim SetColorDelg As New DelegateSetColor(AddressOf SetColor)
                Invoke(SetColorDelg, xxx_Shadow, m_shadowcolor, False)
            Catch ex As Exception
            End Try
        End Set
    End Property

    Public Property p_EndTime() As System.DateTime
        Get
            p_EndTime = m_endtime
        End Get
        Set(ByVal value As System.DateTime)
            m_endtime = value
        End Set
    End Property

    ''' <summary>
    ''' A String facade over a Single: the set value is converted implicitly, so non-numeric text
    ''' throws, and "12.5" shows as the prefix plus "12.50".
    ''' </summary>
    Public Property p_Price() As String
        Get
            Return m_price
        End Get
        Set(ByVal value As String)
            m_price = value
            SetValue(lblPrice, m_itemCurrencyString & Format(m_price, "0.00"))
        End Set
    End Property

    Public Property p_Shipping() As String
        Get
            Return m_shipping
        End Get
        Set(ByVal value As String)
            m_shipping = value
            ' A negative shipping value, such as -1, shows the "-.--" placeholder instead of an
            ' amount.
            If m_shipping < 0 Then
                SetValue(lblShipping, m_itemCurrencyString & "-.--")
            Else
                SetValue(lblShipping, m_itemCurrencyString & Format(m_shipping, "0.00"))
            End If

        End Set
    End Property

    Public Property p_BinPrice() As String
        Get
            Return m_binprice
        End Get
        Set(ByVal value As String)
            m_binprice = value
            SetValue(lblBinPrice, m_itemCurrencyString & Format(m_binprice, "0.00"))
        End Set
    End Property

    Public Property p_BinItem() As Boolean
        Get
            p_BinItem = m_binItem
        End Get
        Set(ByVal value As Boolean)
            m_binItem = value

        End Set
    End Property

    Public Property p_Bids() As Integer
        Get
            Return m_bids
        End Get
        Set(ByVal value As Integer)
            ' With 3 available and 2 sold this shows "Available 3 of 5", and the passed value is
            ' discarded, so m_bids keeps its earlier value.
            If m_numAvailable > 0 Then
                SetValue(lblBids, "Available " & m_numAvailable.ToString & " of " & (m_numAvailable + m_numSold).ToString)
            Else
                m_bids = value
                If m_bids < 0 Then
                    m_bids = 0
                End If
                SetValue(lblBids, m_bids.ToString & " Bids")

            End If
            ' Buy-it-now price equal to the current price, e.g. both 20: only the buy-it-now price
            ' and icon stay visible.
            If m_binprice = m_price And m_binprice > 0 Then
                'binitem
                SetCtlVisible(lblBinPrice, True)
                SetCtlVisible(picBIN, True)
                SetCtlVisible(lblBids, False)
                SetCtlVisible(lblPrice, False)

            ElseIf m_binprice > 0 And m_bids = 0 Then
                SetCtlVisible(lblBinPrice, True)
                SetCtlVisible(picBIN, True)
            Else

                ' Otherwise the explicit p_BinItem flag alone decides whether the buy-it-now parts
                ' show.
                If m_binItem Then

                    SetCtlVisible(picBIN, True)
                    SetCtlVisible(lblBinPrice, True)
                Else
                    SetCtlVisible(picBIN, False)
                    SetCtlVisible(lblBinPrice, False)
                End If
            End If
        End Set
    End Property

    Public Property p_itemTitle() As String
        Get
            Return m_title
        End Get
        Set(ByVal value As String)
            m_title = value
            ' This is a shared setting, so it turns off cross-thread checks for every control in
            ' the process, not just this one.
            Control.CheckForIllegalCrossThreadCalls = False
            SetValue(lblTitle, m_title)
        End Set
    End Property

    Public Property p_picURL() As String
        Get
            Return m_picurl
        End Get
        Set(ByVal value As String)
            m_picurl = value
            ' Not wrapped in Try, so an error from loading the file in SetImage propagates back to
            ' the caller of this setter.
            Invoke(New MethodInvoker(AddressOf SetImage))

        End Set
    End Property


    Public Property p_picimage() As Image
        Get
            Return m_picimage
        End Get
        Set(ByVal value As Image)
            m_picimage = value
            Try
                Invoke(New MethodInvoker(AddressOf SetImagefromImage))
            Catch
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Copying into a new Bitmap inside Using releases the file that FromFile keeps open; the old
    ''' image is disposed only after picBox shows the new one.
    ''' </summary>
    Private Sub SetImage()
        Dim oldImage As Image = m_fileImage
        Using loadedImage As Image = System.Drawing.Bitmap.FromFile(m_picurl)
            m_fileImage = New Bitmap(loadedImage)
        End Using
        picBox.Image = m_fileImage
        If oldImage IsNot Nothing Then
            oldImage.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The control does not own this image, and the Disposed handler does not dispose it.
    ''' </summary>
    Private Sub SetImagefromImage()

        picBox.Image = m_picimage

    End Sub

    ''' <summary>
    ''' Thresholds in seconds: below 0 salmon, below 600 red, below 3600 orange, otherwise green
    ''' text with a light gray shadow; 300 seconds left gives red.
    ''' </summary>
    Private Function GetTimeDiff(ByVal inTime As DateTime) As String

        Dim currTimeDiffSecs As Long = DalriRa.mTimingFunctions.GetTimeDiffSeconds(inTime)
        If currTimeDiffSecs < 0 Then

            SetColor(lblTimeLeft, Color.Salmon, True)

            If Not m_shadowfixed Then
                SetColor(xxx_Shadow, Color.Salmon, False)
            End If
        ElseIf currTimeDiffSecs < 600 Then

            SetColor(lblTimeLeft, Color.Red, True)

            If Not m_shadowfixed Then
                SetColor(xxx_Shadow, Color.Red, False)
            End If

            ' Opens the item's web page only while bidding and in the red band, and only once per
            ' control.
            If Not ViewTriggered And m_Bidding Then

                Dim webwindow As New frmWebWindow
                webwindow.p_intervaltimer = WebWindowRefreshTime
                webwindow.SetItemId = m_itemid.ToString
                webwindow.SetViewItemURL = MakeURL(m_itemid.ToString)
                webwindow.Show()
                ViewTriggered = True

            End If
        ElseIf currTimeDiffSecs < 3600 Then
            SetColor(lblTimeLeft, Color.Orange, True)

            If Not m_shadowfixed Then
                SetColor(xxx_Shadow, Color.Orange, False)
            End If
        Else
            SetColor(lblTimeLeft, Color.Green, True)

            If Not m_shadowfixed Then
                SetColor(xxx_Shadow, Color.LightGray, False)
            End If
        End If

        Return DalriRa.mTimingFunctions.SecsToString(currTimeDiffSecs)

    End Function

    ''' <summary>
    ''' Breaks minutes into days, hours and minutes: 1505 gives 1440 for "1d ", 65 left gives "1h ",
    ''' 5 left gives "5m", so "1d 1h 5m"; zero or negative input gives "Ended".
    ''' </summary>
    Private Function MinsToString(ByVal Mins As Long) As String

        Dim retval As String = ""

        If Mins \ 1440 > 0 Then
            retval &= Mins \ 1440 & "d "
            Mins = Mins - ((Mins \ 1440) * 1440)
        End If

        If Mins \ 60 > 0 Then
            retval &= Mins \ 60 & "h "
            Mins = Mins - ((Mins \ 60) * 60)
        End If


        If Mins > 0 Then
            retval &= Mins & "m"
        End If

        If retval = "" And Mins <= 0 Then
            retval = "Ended"
        End If

        If retval = "" Then
            retval = "< 1m"
        End If

        Return retval

    End Function

    ''' <summary>
    ''' Stops the countdown and releases the bitmap that SetImage loaded, which this control owns.
    ''' </summary>
    Private Sub ctlItemViewDelegate_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        ETTimer.Enabled = False
        If m_fileImage IsNot Nothing Then
            m_fileImage.Dispose()
            m_fileImage = Nothing
        End If

    End Sub

    Public Delegate Sub DelegateShowEndTime()

    ''' <summary>
    ''' Runs on the UI thread through Invoke from the tick handler, and it ends the countdown when
    ''' the text reads "Ended".
    ''' </summary>
    Private Sub DisplayEndTime()

        Try

            lblTimeLeft.Text = lEndTime

            If lEndTime = "Ended" Then
                ETTimer.Enabled = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Hand-off from ETTimer_Tick, which computes the text, to DisplayEndTime, which shows it.
    ''' </summary>
    Private lEndTime As String
    Private Sub ETTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ETTimer.Tick

        lEndTime = GetTimeDiff(m_endtime)

        Dim ShowEndTime As New DelegateShowEndTime(AddressOf DisplayEndTime)
        Invoke(ShowEndTime)


    End Sub

    Public Delegate Sub DelegateSetItem(ByVal ctl As Control, ByVal ctlValue As String)
    Public Delegate Sub DelegateSetColor(ByVal ctl As Control, ByVal ctlValue As Drawing.Color, ByVal ForeColor As Boolean)
    Public Delegate Sub DelegateSetVisible(ByVal ctl As Control, ByVal ctlValue As Boolean)

    ''' <summary>
    ''' Every listed child except the add and remove buttons opens the item, so those buttons never
    ''' also raise ControlClicked.
    ''' </summary>
    Private Sub Item_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPrice.Click, lblTitle.Click, picBox.Click, lblBids.Click, Panel2.Click, lblShipping.Click, lblBinPrice.Click, Label1.Click, picBIN.Click, picWatched.Click
        RaiseEvent ControlClicked(m_itemid, m_viewitemURL)
    End Sub

    ''' <summary>
    ''' The buttons are switched before the event is raised, so handlers see the new watched state
    ''' on screen.
    ''' </summary>
    Private Sub btnRemoveItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveItem.Click
        SetWatched(False)
        RaiseEvent RemoveClicked(m_itemid)
    End Sub

    Private Sub btnAddItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddItem.Click
        SetWatched(True)
        RaiseEvent AddClicked(m_itemid)
    End Sub

End Class
