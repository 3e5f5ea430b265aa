''' <summary>
''' Lets the current user choose, for three watching slots, three buying slots and one outbid alert,
''' which sound plays and at what minute level each alert fires, and keeps these choices in the
''' Alerts table. On load the form gathers the numbered combo boxes into arrays and fills every list
''' from AlertSounds and a fixed range of minutes. It then selects each slot's saved row by
''' AlertTypeId 0, 1 and 2. Play buttons preview the chosen sound from SoundsDir. Save replaces all
''' of the user's Alerts rows and copies the same choices into WatchingAlerts, BuyingAlerts and
''' OutBidAlerts in memory.
''' </summary>
Public Class frmAlertsAdmin
    Public context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' These arrays are built on load from the numbered combo boxes, and the code reads them only
    ''' at indexes 1 to 3, one per slot, never at 0.
    ''' </summary>
    Private cbWatchingSounds As ComboBox()
    Private cbBuyingSounds As ComboBox()
    Private cbWatchingAlerts As ComboBox()
    Private cbBuyingAlerts As ComboBox()

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Rebuilds every list, then applies the saved rows; it must run after the control arrays
    ''' exist, because the saved-row loops index them.
    ''' </summary>
    Private Sub FillComboBoxes()
        Dim rs As ADODB.Recordset
        Dim i As Integer

        cboWatchingSound1.Items.Clear()
        cboWatchingSound2.Items.Clear()
        cboWatchingSound3.Items.Clear()
        cboWatchingAlert1.Items.Clear()
        cboWatchingAlert2.Items.Clear()
        cboWatchingAlert3.Items.Clear()
        ' "No Sound" goes in first with id 0, so index 0 always means no sound, and 0 is the id
        ' that Save writes for it.
        cboWatchingSound1.Items.Add(New ComboListBox("No Sound", 0))
        cboWatchingSound2.Items.Add(New ComboListBox("No Sound", 0))
        cboWatchingSound3.Items.Add(New ComboListBox("No Sound", 0))
        cboBuyingSound1.Items.Clear()
        cboBuyingSound2.Items.Clear()
        cboBuyingSound3.Items.Clear()
        cboBuyingAlert1.Items.Clear()
        cboBuyingAlert2.Items.Clear()
        cboBuyingAlert3.Items.Clear()
        cboBuyingSound1.Items.Add(New ComboListBox("No Sound", 0))
        cboBuyingSound2.Items.Add(New ComboListBox("No Sound", 0))
        cboBuyingSound3.Items.Add(New ComboListBox("No Sound", 0))
        cboOutbidSound.Items.Clear()
        cboOutbidAlert.Items.Clear()
        cboOutbidSound.Items.Add(New ComboListBox("No Sound", 0))

        ' rs is reused for every query below; each later Open relies on the connection and static
        ' cursor set here, and each result is closed before the next Open.
        i = 0
        rs = New ADODB.Recordset
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rs.ActiveConnection = cnn
        rs.Open("Select * from AlertSounds")

        ' Each sound row is added to all seven sound lists in the same order, so a given sound has
        ' the same index in every list.
        While Not rs.EOF
            cboWatchingSound1.Items.Add(New ComboListBox(rs.Fields("AlertSound").Value, rs.Fields("AlertSoundId").Value))
            cboWatchingSound2.Items.Add(New ComboListBox(rs.Fields("AlertSound").Value, rs.Fields("AlertSoundId").Value))
            cboWatchingSound3.Items.Add(New ComboListBox(rs.Fields("AlertSound").Value, rs.Fields("AlertSoundId").Value))
            cboBuyingSound1.Items.Add(New ComboListBox(rs.Fields("AlertSound").Value, rs.Fields("AlertSoundId").Value))
            cboBuyingSound2.Items.Add(New ComboListBox(rs.Fields("AlertSound").Value, rs.Fields("AlertSoundId").Value))
            cboBuyingSound3.Items.Add(New ComboListBox(rs.Fields("AlertSound").Value, rs.Fields("AlertSoundId").Value))
            cboOutbidSound.Items.Add(New ComboListBox(rs.Fields("AlertSound").Value, rs.Fields("AlertSoundId").Value))
            rs.MoveNext()
        End While
        rs.Close()
        '0 to 10 to 20 to 30 to 40 to 50 to 60 to 
        For i = 0 To 120 Step 10  '               120
            cboWatchingAlert1.Items.Add(i.ToString)
            cboWatchingAlert2.Items.Add(i.ToString)
            cboWatchingAlert3.Items.Add(i.ToString)
            cboBuyingAlert1.Items.Add(i.ToString)
            cboBuyingAlert2.Items.Add(i.ToString)
            cboBuyingAlert3.Items.Add(i.ToString)
        Next

        ' The outbid list holds only "0" and is hidden, so the outbid row is always saved with
        ' AlertLevel 0.
        cboOutbidAlert.Items.Add("0")
        ' Defaults are selected before the saved rows are applied, so any slot without a saved row
        ' shows "No Sound" and 0.
        cboWatchingSound1.SelectedIndex = 0
        cboWatchingSound2.SelectedIndex = 0
        cboWatchingSound3.SelectedIndex = 0
        cboWatchingAlert1.SelectedIndex = 0

        cboWatchingAlert2.SelectedIndex = 0

        cboWatchingAlert3.SelectedIndex = 0

        cboBuyingSound1.SelectedIndex = 0
        cboBuyingSound2.SelectedIndex = 0
        cboBuyingSound3.SelectedIndex = 0
        cboBuyingAlert1.SelectedIndex = 0
        cboBuyingAlert2.SelectedIndex = 0
        cboBuyingAlert3.SelectedIndex = 0
        cboOutbidSound.SelectedIndex = 0
        cboOutbidAlert.SelectedIndex = 0
        cboOutbidAlert.Visible = False

        ' The left join also returns alerts whose AlertSoundId has no row in AlertSounds, with a
        ' Null AlertSound. Ascending
        ' AlertLevel puts the fewest minutes in slot 1, the "closest to end" row.
        rs.Open("Select * from Alerts LEFT JOIN AlertSounds ON Alerts.AlertSoundId=AlertSounds.AlertSoundId where Alerts.UserId=" & CurrentUserID & " and AlertTypeId=0 order by alertlevel asc")
        ' i is the zero-based row number and slot i+1 receives the row, so the lowest AlertLevel
        ' lands in box 1.
        i = 0
        While Not rs.EOF
            'set drop down item string to right one
            If IsDBNull(rs.Fields("AlertSound").Value) OrElse rs.Fields("AlertSound").Value = "" Then
                cbWatchingSounds(i + 1).SelectedIndex = 0
            Else
                ' FindString returns the first item whose text starts with the name, ignoring
                ' case, or -1, which leaves the box with no selection.
                cbWatchingSounds(i + 1).SelectedIndex = cbWatchingSounds(i + 1).FindString(rs.Fields("AlertSound").Value)
            End If
            ' The level is matched the same way, by prefix from the top. For example, a saved 20
            ' finds "20" at index 2, and a saved 10 finds "10" at index 1 before it reaches "100".
            cbWatchingAlerts(i + 1).SelectedIndex = cbWatchingAlerts(i + 1).FindString(rs.Fields("AlertLevel").Value)
            rs.MoveNext()
            i = i + 1
        End While
        rs.Close()

        ' Same steps as the watching load, applied to the buying slots with AlertTypeId 1.
        rs.Open("Select * from Alerts LEFT JOIN AlertSounds ON Alerts.AlertSoundId=AlertSounds.AlertSoundId where Alerts.UserId=" & CurrentUserID & " and AlertTypeId=1 order by alertlevel asc")
        i = 0
        While Not rs.EOF
            'set drop down item string to right one
            If IsDBNull(rs.Fields("AlertSound").Value) OrElse rs.Fields("AlertSound").Value = "" Then
                cbBuyingSounds(i + 1).SelectedIndex = 0
            Else
                cbBuyingSounds(i + 1).SelectedIndex = cbBuyingSounds(i + 1).FindString(rs.Fields("AlertSound").Value)
            End If
            cbBuyingAlerts(i + 1).SelectedIndex = cbBuyingAlerts(i + 1).FindString(rs.Fields("AlertLevel").Value)
            rs.MoveNext()
            i = i + 1
        End While
        rs.Close()

        ' This query uses an inner join, so an outbid row whose sound id has no AlertSounds row
        ' returns nothing. In that case the box keeps its default index 0.
        rs.Open("Select * from Alerts, AlertSounds where Alerts.AlertSoundId=AlertSounds.AlertSoundId and Alerts.UserId=" & CurrentUserID & " and AlertTypeId=2 order by alertlevel asc")
        ' Only the first row is read, and only its sound is applied, because the outbid level list
        ' holds just "0".
        If Not rs.EOF Then
            'set drop down item string to right one
            If rs.Fields("AlertSound").Value = "" Then
                cboOutbidSound.SelectedIndex = 0
            Else
                cboOutbidSound.SelectedIndex = cboOutbidSound.FindString(rs.Fields("AlertSound").Value)
            End If
        End If
        rs.Close()
    End Sub

    Private Sub frmAlertsAdmin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each group is gathered by its name prefix, and the arrays must be filled before
        ' FillComboBoxes indexes them.
        cbWatchingSounds = getControlArray(Me, "cboWatchingSound", "")
        cbBuyingSounds = getControlArray(Me, "cboBuyingSound", "")
        cbWatchingAlerts = getControlArray(Me, "cboWatchingAlert", "")
        cbBuyingAlerts = getControlArray(Me, "cboBuyingAlert", "")

        cSkinForm.SkinForm(Me)

        FillComboBoxes()
    End Sub
    ''' <summary>
    ''' Each play button previews its own list's sound as a file in SoundsDir named by the entry's
    ''' text; "No Sound" has no file, so nothing is played.
    ''' </summary>
    Private Sub btnPlayWatch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayWatch1.Click
        If cboWatchingSound1.Text = "No Sound" Then Exit Sub
        PlaySound(SoundsDir & "\" & Me.cboWatchingSound1.Text)
    End Sub

    Private Sub btnPlayWatch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayWatch2.Click
        If cboWatchingSound2.Text = "No Sound" Then Exit Sub
        PlaySound(SoundsDir & "\" & Me.cboWatchingSound2.Text)
    End Sub

    Private Sub btnPlayWatch3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayWatch3.Click
        If cboWatchingSound3.Text = "No Sound" Then Exit Sub
        PlaySound(SoundsDir & "\" & Me.cboWatchingSound3.Text)
    End Sub

    Private Sub btnPlayBuying1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayBuying1.Click
        If cboBuyingSound1.Text = "No Sound" Then Exit Sub
        PlaySound(SoundsDir & "\" & Me.cboBuyingSound1.Text)
    End Sub

    Private Sub btnPlayBuying2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayBuying2.Click
        If cboBuyingSound2.Text = "No Sound" Then Exit Sub
        PlaySound(SoundsDir & "\" & Me.cboBuyingSound2.Text)
    End Sub

    Private Sub btnPlayBuying3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayBuying3.Click
        If cboBuyingSound3.Text = "No Sound" Then Exit Sub
        PlaySound(SoundsDir & "\" & Me.cboBuyingSound3.Text)
    End Sub

    Private Sub btnPlayOutbid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayOutbid.Click
        If cboOutbidSound.Text = "No Sound" Then Exit Sub
        PlaySound(SoundsDir & "\" & Me.cboOutbidSound.Text)
    End Sub

    ''' <summary>
    ''' Saving first deletes every Alerts row of the user and then inserts exactly seven rows, so
    ''' repeated saves do not pile up duplicates.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim sSql As String
        Dim db As cDatabase
        Dim i As Integer

        sSql = ""
        sSql = "DELETE * from Alerts where UserId=" & CurrentUserID.ToString
        cnn.Execute(sSql)

        db = New cDatabase
        For i = 1 To 3
            ' UpdateInit starts each row before its UpdateAdd calls, and CreateWrite then writes
            ' that row to Alerts.
            db.UpdateInit()
            db.UpdateAdd("UserId", CurrentUserID)
            db.UpdateAdd("AlertTypeId", 0)
            ' itemdata is the AlertSoundId carried by the selected ComboListBox, which is 0 for
            ' "No Sound".
            db.UpdateAdd("AlertSoundId", cbWatchingSounds(i).SelectedItem.itemdata)
            ' The minutes text converts directly to the stored level; for example, "30" becomes
            ' 30.
            db.UpdateAdd("AlertLevel", CInt(cbWatchingAlerts(i).Text))
            db.CreateWrite("Alerts", "")

            ' In memory, "No Sound" becomes an empty name, the same value FillComboBoxes reads as
            ' no sound. The in-memory arrays are zero-based, hence i - 1.
            If cbWatchingSounds(i).Text <> "No Sound" Then
                WatchingAlerts(i - 1).AlertSound = cbWatchingSounds(i).Text
            Else
                WatchingAlerts(i - 1).AlertSound = ""
            End If
            WatchingAlerts(i - 1).AlertTime = CInt(cbWatchingAlerts(i).Text)

            db.UpdateInit()
            db.UpdateAdd("UserId", CurrentUserID)
            db.UpdateAdd("AlertTypeId", 1)
            db.UpdateAdd("AlertSoundId", cbBuyingSounds(i).SelectedItem.itemdata)
            db.UpdateAdd("AlertLevel", CInt(cbBuyingAlerts(i).Text))
            db.CreateWrite("Alerts", "")

            If cbBuyingSounds(i).Text <> "No Sound" Then
                BuyingAlerts(i - 1).AlertSound = cbBuyingSounds(i).Text
            Else
                BuyingAlerts(i - 1).AlertSound = ""
            End If
            BuyingAlerts(i - 1).AlertTime = CInt(cbBuyingAlerts(i).Text)
        Next

        ' A single outbid row with AlertTypeId 2 is written after the loop.
        db.UpdateInit()
        db.UpdateAdd("UserId", CurrentUserID)
        db.UpdateAdd("AlertTypeId", 2)
        db.UpdateAdd("AlertSoundId", cboOutbidSound.SelectedItem.itemdata)
        db.UpdateAdd("AlertLevel", CInt(cboOutbidAlert.Text))
        db.CreateWrite("Alerts", "")

        ' OutBidAlerts is a single entry rather than an array, updated the same way as the slots.
        If cboOutbidSound.Text <> "No Sound" Then
            OutBidAlerts.AlertSound = cboOutbidSound.Text
        Else
            OutBidAlerts.AlertSound = ""
        End If
        OutBidAlerts.AlertTime = CInt(cboOutbidAlert.Text)

        ' The form closes only after all seven rows and the in-memory values have been written.
        Close()
    End Sub

    ''' <summary>
    ''' Closes without saving, leaving both Alerts and the in-memory alerts as they were.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
