''' <summary>
''' Shows one item's web page in an embedded browser, with a panel of item details and a
''' back/forward/refresh/home toolbar. SetItemId must be set before SetViewItemURL, because the URL
''' is built from ItemID and navigation starts as soon as SetViewItemURL is set. On load, the form
''' reads the item's end time from the items table and fills the labels through cGetItemDetails. It
''' then runs a one-second timer that updates the time left. A toggle button shrinks the window to
''' the area above the browser and restores the size it had at load.
''' </summary>
Public Class frmWebWindow
    Dim url As String
    Dim ItemID As String
    Public Property p_intervaltimer() As Long
        Get
            Return m_intervaltimer
        End Get
        Set(ByVal value As Long)
            m_intervaltimer = value
        End Set
    End Property
    Private m_intervaltimer As Long = 60000
    Dim m_viewitemURL As String
    Dim m_endtime As Date
    Dim m_width As Integer = 0
    Dim m_height As Integer = 0
    Dim Minned As Boolean = False

    Public WriteOnly Property SetItemId() As String
        Set(ByVal value As String)
            ItemID = value
        End Set
    End Property
    Public WriteOnly Property SetViewItemURL() As String
        Set(ByVal value As String)

            m_viewitemURL = value
            ' ItemID is read here, so SetItemId must already have been set, or the URL is built
            ' from an empty id.
            url = MakeURLWithLoc(ItemID, m_viewitemURL)
            Web1.Navigate(url)

        End Set
    End Property
    ''' <summary>
    ''' Drops one leading character when the text is not numeric and does not start with a digit.
    ''' For example, "$12.50" gives "12.50", while "12.50" is returned unchanged.
    ''' </summary>
    Private Function TrimMe(ByVal instring As String) As String

        TrimMe = instring
        If IsNumeric(instring) Then
        ElseIf IsNumeric(Mid(instring, 1, 1)) Then
        Else
            TrimMe = Mid(instring, 2)
        End If

    End Function
    Private Sub ShowDetails()
        Dim structdetails As cGetItemDetails.ItemDetailsType

        structdetails = New cGetItemDetails.ItemDetailsType
        structdetails = cGetItemDetails.GetItemDetails(ItemID)

        lblItemTitle.Text = structdetails.Title
        lblCurrentPrice.Text = structdetails.CurrentPrice
        lblNumberOfBids.Text = structdetails.Bids.ToString
        lblTimeLeft.Text = structdetails.TimeLeft

        ' The trimmed text is converted to a number for this comparison. A price of "$0.00"
        ' becomes 0, so both Buy It Now labels are hidden.
        If TrimMe(structdetails.BuyItNowPrice) > 0 Then
            lblBuyNowPrice.Visible = True
            lblBuyNowPriceLabel.Visible = True
            lblBuyNowPrice.Text = structdetails.BuyItNowPrice
        Else
            lblBuyNowPrice.Visible = False
            lblBuyNowPriceLabel.Visible = False
        End If


        lblShipping.Text = structdetails.Shipping
        Me.Text = ItemID & "-" & lblItemTitle.Text
    End Sub
    Private Sub SetEndTime()
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        ' Single quotes in ItemID are doubled so they stay inside the SQL literal. If no row
        ' matches, m_endtime keeps its previous value.
        rs.Open("Select * from items where ItemID='" & Replace(ItemID, "'", "''") & "'")
        If Not rs.EOF Then
            m_endtime = rs.Fields("EndTime").Value
        End If
        rs.Close()

    End Sub
    Private Sub frmWebWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetEndTime()
        ShowDetails()
        m_width = Me.Width
        m_height = Me.Height
        ' Only the sign of p_intervaltimer matters here. The timer always ticks every 1000 ms.
        If m_intervaltimer > 0 Then
            Timer1.Interval = 1000
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        If Web1.Url Is Nothing Then
            Exit Sub
        Else
            ' The countdown only updates while the browser shows a URL containing ItemID. Browsing
            ' elsewhere freezes the label.
            If InStr(Web1.Url.AbsoluteUri, ItemID) > 0 Then
                lblTimeLeft.Text = GetTimeDiff(m_endtime)
            End If
        End If
    End Sub

    Private Sub tsbBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBack.Click
        Web1.GoBack()

    End Sub

    Private Sub tsbForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbForward.Click
        Web1.GoForward()
    End Sub

    Private Sub tsbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click
        Web1.Refresh()
    End Sub

    Private Sub tsbHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHome.Click
        ' Home reloads the end time and details before navigating, so the labels are refreshed
        ' too.
        SetEndTime()
        ShowDetails()
        url = MakeURLWithLoc(ItemID, m_viewitemURL)

        Web1.Navigate(url)
    End Sub

    Private Sub btnMaxMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaxMin.Click
        If Not (Minned) Then
            ' The collapsed height covers the area above the browser plus the non-client border
            ' and title bar, so only the details panel stays visible.
            Me.Height = SplitContainer1.Panel2.Top + Web1.Top + (Me.Height - Me.ClientSize.Height)
            Me.Width = m_width
            btnMaxMin.Image = My.Resources.folder_out
        Else
            Me.Height = m_height
            Me.Width = m_width
            btnMaxMin.Image = My.Resources.folder_into
        End If
        Minned = Not (Minned)
    End Sub

    Private Sub frmWebWindow_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the toggle button 10 pixels from the right edge whenever the form is resized.
        btnMaxMin.Left = Me.Width - btnMaxMin.Width - 10

    End Sub
End Class
