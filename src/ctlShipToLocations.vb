' This user control lets the user pick shipping destinations from a fixed set of controls: a
' Worldwide box, three group boxes with four item boxes each, and the radLocal and radLocalPickup
' radio buttons. Initialize fills each control's caption and code (its Tag) from the site's rows
' in the ShipLocations table. ReturnValuesAsCollection and ReturnValuesAsString turn the ticks
' into codes, and a fully picked level is reported by its parent's code alone. FillInitialValues
' and FillInitialValuesFromString set the ticks back from such codes. The CheckedChanged handlers
' keep Worldwide, the groups and their items consistent, and choosing Local Pickup clears and
' disables all the boxes.
Imports eBay.Service.Core.Soap
Imports System.Resources
Public Class ctlShipToLocations
    ''' <summary>
    ''' Handed to cShipToLocations when the site has no rows yet, so it must be set before
    ''' Initialize whenever such a refresh may be needed.
    ''' </summary>
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Site filter for the ShipLocations query in Initialize; set it through p_SiteId before
    ''' calling Initialize.
    ''' </summary>
    Private m_siteid As Integer
    Public Property p_SiteId() As Integer
        Get
            Return m_siteid
        End Get
        Set(ByVal value As Integer)
            m_siteid = value

        End Set
    End Property
    ''' <summary>
    ''' Joins the codes from ReturnValuesAsCollection with commas, in the same order. For example,
    ''' codes A and B build "A,B," and the trailing comma is then cut to give "A,B".
    ''' </summary>
    Public Function ReturnValuesAsString() As String
        Dim col As New StringCollection
        col = ReturnValuesAsCollection()
        Dim strOut As String = ""
        Dim i As Integer
        For i = 0 To col.Count - 1
            strOut = strOut & col.Item(i) & ","

        Next
        ' Guards the trim, so an empty collection gives "" rather than a Mid call with length -1.
        If strOut.Length > 0 Then strOut = Mid(strOut, 1, strOut.Length - 1)
        Return strOut
    End Function
    ''' <summary>
    ''' Checks run in a fixed priority: Worldwide first, then Local Pickup, then each group. If
    ''' nothing is ticked the result is empty, and radLocal's own Tag is never added, so an empty
    ''' list stands for that choice.
    ''' </summary>
    Public Function ReturnValuesAsCollection() As StringCollection
        Dim col As New StringCollection
        Dim strOut As String = ""
        ' Worldwide returns at once with its single code, even though its handler has also ticked
        ' every group and item.
        If chkWorldwide.Checked = True Then
            col.Add(chkWorldwide.Tag)
            Return col
        End If
        ' Local Pickup returns alone; its handler has already cleared every box.
        If radLocalPickup.Checked = True Then
            col.Add(radLocalPickup.Tag)
            Return col
        End If
        ' A ticked group reports only its own code. Its items are skipped here even though the
        ' group's handler ticked them all.
        If chkGroup1.Checked = True Then
            col.Add(chkGroup1.Tag)
        Else
            If chkGroup1Item1.Checked = True Then col.Add(chkGroup1Item1.Tag)
            If chkGroup1Item2.Checked = True Then col.Add(chkGroup1Item2.Tag)
            If chkGroup1Item3.Checked = True Then col.Add(chkGroup1Item3.Tag)
            If chkGroup1Item4.Checked = True Then col.Add(chkGroup1Item4.Tag)
        End If
        If chkGroup2.Checked = True Then
            col.Add(chkGroup2.Tag)
        Else
            If chkGroup2Item1.Checked = True Then col.Add(chkGroup2Item1.Tag)
            If chkGroup2Item2.Checked = True Then col.Add(chkGroup2Item2.Tag)
            If chkGroup2Item3.Checked = True Then col.Add(chkGroup2Item3.Tag)
            If chkGroup2Item4.Checked = True Then col.Add(chkGroup2Item4.Tag)

        End If
        If chkGroup3.Checked = True Then
            col.Add(chkGroup3.Tag)
        Else
            If chkGroup3Item1.Checked = True Then col.Add(chkGroup3Item1.Tag)
            If chkGroup3Item2.Checked = True Then col.Add(chkGroup3Item2.Tag)
            If chkGroup3Item3.Checked = True Then col.Add(chkGroup3Item3.Tag)
            If chkGroup3Item4.Checked = True Then col.Add(chkGroup3Item4.Tag)

        End If
        ' A box the site does not use keeps the designer's tag "1111". A group's tick reaches it too
        ' and an item unticked below keeps it, so that tag is no code.
        Do While col.Contains("1111")
            ' Remove drops only the first match, so the loop repeats until no copy is left.
            col.Remove("1111")
        Loop
        Return col
    End Function
    ''' <summary>
    ''' Splits on commas with no trimming, so "A, B" yields " B", which matches no Tag. An empty
    ''' input still yields one empty entry, so it does not take FillInitialValues' empty-collection
    ''' path.
    ''' </summary>
    Public Sub FillInitialValuesFromString(ByVal colString As String)
        Dim arr() As String
        Dim strTemp As String
        strTemp = colString
        arr = strTemp.Split(",")
        Dim i As Integer
        Dim col As New StringCollection
        For i = 0 To UBound(arr)

            col.Add(arr(i))
        Next
        FillInitialValues(col)
    End Sub
    ''' <summary>
    ''' All checkboxes are cleared before the codes are applied. Clearing a fully ticked group fires
    ''' its handler, which also clears that group's items.
    ''' </summary>
    Public Sub FillInitialValues(ByVal col As StringCollection)
        Dim ctl As Control

        ' Only controls placed directly on this control are visited. A box nested inside a
        ' container control would not be cleared or matched.
        For Each ctl In Me.Controls
            If TypeOf (ctl) Is CheckBox Then
                Dim chk As CheckBox = ctl
                chk.Checked = False
            End If

        Next
        ' radLocal is the default radio choice. A later code that matches radLocalPickup's Tag
        ' replaces it.
        radLocal.Checked = True
        Dim i As Integer
        ' An empty list leaves every box cleared with radLocal chosen, which is what
        ' ReturnValuesAsCollection reads back as an empty result.
        If col.Count = 0 Then
            radLocal.Checked = True
            Exit Sub
        End If
        Dim chk1 As CheckBox
        ' For each code, the first checkbox or radio button whose Tag equals it is checked, and
        ' the inner scan stops there. Ticking a group fires its handler, which ticks its four
        ' items; ticking Worldwide cascades to all groups and items.
        For i = 0 To col.Count - 1
            For Each ctl In Me.Controls
                If TypeOf (ctl) Is CheckBox Then
                    chk1 = ctl
                    Debug.WriteLine(chk1.Tag)
                    If col(i) = chk1.Tag Then
                        chk1.Checked = True
                        Exit For
                    End If
                End If
                ' Matching radLocalPickup's code clears and disables the boxes through its
                ' handler. A later code in the list can still tick a box, because disabling does
                ' not stop Checked from being set in code.
                If TypeOf (ctl) Is RadioButton Then
                    Dim rad As RadioButton = ctl
                    If col(i) = rad.Tag Then
                        rad.Checked = True
                        Exit For
                    End If
                End If

            Next
        Next

    End Sub
    Private Sub UseDefaults()

    End Sub
    ''' <summary>
    ''' Reads the site's rows and writes each one's text and code into the matching control, making
    ''' that control visible. Controls that get no row keep their designer text, tag and visibility.
    ''' </summary>
    Public Sub Initialize()
        Dim rs As New ADODB.Recordset, strCode, strText As String, GroupId As Integer
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rs.ActiveConnection = cnn
        ' Ordering by GroupId and then ShipToLocationId decides which row fills Item1 through
        ' Item4 of each group.
        Dim strSQL As String = "Select * from ShipLocations where siteid=" & m_siteid.ToString & " order by GroupId, ShipToLocationId asc"
        Dim blnFirstTry As Boolean = True
        Dim blnUpdated As Boolean = False
        Dim Group1Counter As Integer
        Dim Group2Counter As Integer
        Dim Group3Counter As Integer
        ' Tries the query at most twice. If the first attempt is empty,
        ' cShipToLocations.RefreshShipToLocations is called once with Context. The method exits
        ' quietly, leaving the controls as designed, if that refresh returns False or the second
        ' attempt is still empty.
        Do
            rs.Open(strSQL)
            ' The counters are reset on each attempt, so a retry starts filling at Item1.
            Group1Counter = 0
            Group2Counter = 0
            Group3Counter = 0
            If rs.EOF = False Then Exit Do
            rs.Close()
            If blnFirstTry = False Then Exit Sub
            blnFirstTry = False
            Dim cShip As New cShipToLocations
            cShip.Context = Context
            blnUpdated = cShip.RefreshShipToLocations()
            If blnUpdated = False Then Exit Sub
        Loop
        ' Finally closes the recordset even if reading a field throws partway through the rows.
        Try
        Do Until rs.EOF = True
            GroupId = rs.Fields("GroupId").Value
            strText = rs.Fields("ShipToLocationText").Value
            ' A null name becomes an empty code rather than DBNull in the Tag.
            If rs.Fields("ShipToLocationName").Value Is DBNull.Value Then
                strCode = ""
            Else
                strCode = rs.Fields("ShipToLocationName").Value
            End If

            ' The flags are tested in this order, so a row with several flags set goes to the
            ' first match. A row with none of them set is treated as an item of its group.
            If rs.Fields("ShipTo").Value = True Then
                radLocal.Text = strText
                radLocal.Tag = strCode
                radLocal.Visible = True
            ElseIf rs.Fields("LocalPickupOnly").Value = True Then
                radLocalPickup.Text = strText
                radLocalPickup.Tag = strCode
                radLocalPickup.Visible = True
            ElseIf rs.Fields("Worldwide").Value = True Then
                chkWorldwide.Text = strText
                chkWorldwide.Tag = strCode
                chkWorldwide.Visible = True
            ElseIf rs.Fields("MainGroup").Value = True Then
                ' A main-group row whose GroupId is outside 1 to 3 is ignored.
                If GroupId = 1 Then
                    chkGroup1.Text = strText
                    chkGroup1.Tag = strCode
                    chkGroup1.Visible = True
                ElseIf GroupId = 2 Then
                    chkGroup2.Text = strText
                    chkGroup2.Tag = strCode
                    chkGroup2.Visible = True
                ElseIf GroupId = 3 Then
                    chkGroup3.Text = strText
                    chkGroup3.Tag = strCode
                    chkGroup3.Visible = True

                End If
            Else
                ' Each item row takes the next free slot of its group. For example, three group-2
                ' rows fill Item1, Item2 and Item3 in query order. A fifth or later row finds its
                ' counter at 4, matches no branch, and is dropped.
                If GroupId = 1 Then
                    If Group1Counter = 0 Then
                        chkGroup1Item1.Text = strText
                        chkGroup1Item1.Tag = strCode
                        chkGroup1Item1.Visible = True
                        Group1Counter += 1
                    ElseIf Group1Counter = 1 Then
                        chkGroup1Item2.Text = strText
                        chkGroup1Item2.Tag = strCode
                        chkGroup1Item2.Visible = True
                        Group1Counter += 1
                    ElseIf Group1Counter = 2 Then
                        chkGroup1Item3.Text = strText
                        chkGroup1Item3.Tag = strCode
                        chkGroup1Item3.Visible = True
                        Group1Counter += 1
                    ElseIf Group1Counter = 3 Then
                        chkGroup1Item4.Text = strText
                        chkGroup1Item4.Tag = strCode
                        chkGroup1Item4.Visible = True
                        Group1Counter += 1
                    End If
                ElseIf GroupId = 2 Then
                    If Group2Counter = 0 Then
                        chkGroup2Item1.Text = strText
                        chkGroup2Item1.Tag = strCode
                        chkGroup2Item1.Visible = True
                        Group2Counter += 1
                    ElseIf Group2Counter = 1 Then
                        chkGroup2Item2.Text = strText
                        chkGroup2Item2.Tag = strCode
                        chkGroup2Item2.Visible = True
                        Group2Counter += 1
                    ElseIf Group2Counter = 2 Then
                        chkGroup2Item3.Text = strText
                        chkGroup2Item3.Tag = strCode
                        chkGroup2Item3.Visible = True
                        Group2Counter += 1
                    ElseIf Group2Counter = 3 Then
                        chkGroup2Item4.Text = strText
                        chkGroup2Item4.Tag = strCode
                        chkGroup2Item4.Visible = True
                        Group2Counter += 1
                    End If
                ElseIf GroupId = 3 Then
                    If Group3Counter = 0 Then
                        chkGroup3Item1.Text = strText
                        chkGroup3Item1.Tag = strCode
                        chkGroup3Item1.Visible = True
                        Group3Counter += 1
                    ElseIf Group3Counter = 1 Then
                        chkGroup3Item2.Text = strText
                        chkGroup3Item2.Tag = strCode
                        chkGroup3Item2.Visible = True
                        Group3Counter += 1

                    ElseIf Group3Counter = 2 Then
                        chkGroup3Item3.Text = strText
                        chkGroup3Item3.Tag = strCode
                        chkGroup3Item3.Visible = True
                        Group3Counter += 1
                    ElseIf Group3Counter = 3 Then
                        chkGroup3Item4.Text = strText
                        chkGroup3Item4.Tag = strCode
                        chkGroup3Item4.Visible = True
                        Group3Counter += 1
                    End If
                End If
            End If
            ' Advances to the next row; without it the loop would never reach EOF.
            rs.MoveNext()
        Loop
        Finally
            rs.Close()
        End Try
    End Sub

    Private Sub ctlShipToLocations_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Worldwide pushes its state to the three groups, and they push it on to their items, unless
    ''' the uncheck came from a group or item below. WinForms
    ''' raises CheckedChanged only when the value actually changes, which stops these handlers from
    ''' calling each other forever.
    ''' </summary>
    Private Sub chkWorldwide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWorldwide.CheckedChanged
        ' A check always spreads to the groups. An uncheck spreads only while all three groups are
        ' still ticked, which is the case when the user cleared Worldwide directly.
        If chkWorldwide.Checked OrElse (chkGroup1.Checked AndAlso chkGroup2.Checked AndAlso chkGroup3.Checked) Then
            chkGroup1.Checked = chkWorldwide.Checked
            chkGroup2.Checked = chkWorldwide.Checked
            chkGroup3.Checked = chkWorldwide.Checked
        End If
    End Sub

    Private Sub chkGroup1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup1.CheckedChanged
        ' Trace: the user unticks Group1Item3, and its handler unticks chkGroup1. Here Group1 is
        ' false and Item3 is false, so Items 1, 2 and 4 stay ticked. This handler then unticks
        ' Worldwide, whose handler sees Group1 already false and leaves Groups 2 and 3 as they
        ' were.
        If chkGroup1.Checked OrElse (chkGroup1Item1.Checked AndAlso chkGroup1Item2.Checked AndAlso chkGroup1Item3.Checked AndAlso chkGroup1Item4.Checked) Then
            chkGroup1Item1.Checked = chkGroup1.Checked
            chkGroup1Item2.Checked = chkGroup1.Checked
            chkGroup1Item3.Checked = chkGroup1.Checked
            chkGroup1Item4.Checked = chkGroup1.Checked
        End If
        ' If Worldwide was checked, unchecking this group clears Worldwide. The other two groups
        ' and their items keep their state.
        If chkGroup1.Checked = False Then chkWorldwide.Checked = False

    End Sub

    ''' <summary>
    ''' Same rules as group 1, applied to group 2's four items and to Worldwide.
    ''' </summary>
    Private Sub chkGroup2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup2.CheckedChanged
        If chkGroup2.Checked OrElse (chkGroup2Item1.Checked AndAlso chkGroup2Item2.Checked AndAlso chkGroup2Item3.Checked AndAlso chkGroup2Item4.Checked) Then
            chkGroup2Item1.Checked = chkGroup2.Checked
            chkGroup2Item2.Checked = chkGroup2.Checked
            chkGroup2Item3.Checked = chkGroup2.Checked
            chkGroup2Item4.Checked = chkGroup2.Checked
        End If
        If chkGroup2.Checked = False Then chkWorldwide.Checked = False
    End Sub

    ''' <summary>
    ''' Same rules as group 1, applied to group 3's four items and to Worldwide.
    ''' </summary>
    Private Sub chkGroup3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup3.CheckedChanged
        If chkGroup3.Checked OrElse (chkGroup3Item1.Checked AndAlso chkGroup3Item2.Checked AndAlso chkGroup3Item3.Checked AndAlso chkGroup3Item4.Checked) Then
            chkGroup3Item1.Checked = chkGroup3.Checked
            chkGroup3Item2.Checked = chkGroup3.Checked
            chkGroup3Item3.Checked = chkGroup3.Checked
            chkGroup3Item4.Checked = chkGroup3.Checked
        End If
        If chkGroup3.Checked = False Then chkWorldwide.Checked = False
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both selection and deselection of the radio button, so leaving Local
    ''' Pickup re-enables the boxes.
    ''' </summary>
    Private Sub radLocalPickup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radLocalPickup.CheckedChanged
        If radLocalPickup.Checked = True Then
            ' Clearing Worldwide and the groups first can cascade through their handlers. The
            ' explicit item lines then cover items in groups that were only partly ticked, which
            ' the group handlers leave alone.
            chkWorldwide.Checked = False
            chkGroup1.Checked = False
            chkGroup2.Checked = False
            chkGroup3.Checked = False
            chkGroup1Item1.Checked = False
            chkGroup1Item2.Checked = False
            chkGroup1Item3.Checked = False
            chkGroup1Item4.Checked = False
            chkGroup2Item1.Checked = False
            chkGroup2Item2.Checked = False
            chkGroup2Item3.Checked = False
            chkGroup2Item4.Checked = False
            chkGroup3Item1.Checked = False
            chkGroup3Item2.Checked = False
            chkGroup3Item3.Checked = False
            chkGroup3Item4.Checked = False
            ' Disabling comes after clearing, so no ticked box is left disabled.
            EnableFields(False)
        Else
            EnableFields(True)
        End If
    End Sub
    ''' <summary>
    ''' The radio buttons are left enabled so the user can switch away from Local Pickup again.
    ''' </summary>
    Private Sub EnableFields(ByVal SetVal As Boolean)
        chkWorldwide.Enabled = SetVal
        chkGroup1.Enabled = SetVal
        chkGroup2.Enabled = SetVal
        chkGroup3.Enabled = SetVal
        chkGroup1Item1.Enabled = SetVal
        chkGroup1Item2.Enabled = SetVal
        chkGroup1Item3.Enabled = SetVal
        chkGroup1Item4.Enabled = SetVal
        chkGroup2Item1.Enabled = SetVal
        chkGroup2Item2.Enabled = SetVal
        chkGroup2Item3.Enabled = SetVal
        chkGroup2Item4.Enabled = SetVal
        chkGroup3Item1.Enabled = SetVal
        chkGroup3Item2.Enabled = SetVal
        chkGroup3Item3.Enabled = SetVal
        chkGroup3Item4.Enabled = SetVal


    End Sub

    ''' <summary>
    ''' If the group was fully checked, unchecking one item unchecks the group. The other three
    ''' items keep their state.
    ''' </summary>
    Private Sub chkGroup1Item1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup1Item1.CheckedChanged
        ' sender is read late-bound, which relies on Option Strict being off. Ticking an item
        ' never ticks its group, even when all four items end up ticked.
        If sender.checked = False Then chkGroup1.Checked = False
    End Sub

    Private Sub chkGroup1Item2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup1Item2.CheckedChanged
        If sender.checked = False Then chkGroup1.Checked = False
    End Sub

    Private Sub chkGroup1Item3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup1Item3.CheckedChanged
        If sender.checked = False Then chkGroup1.Checked = False
    End Sub

    Private Sub chkGroup1Item4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup1Item4.CheckedChanged
        If sender.checked = False Then chkGroup1.Checked = False
    End Sub

    ''' <summary>
    ''' Group 2's items feed chkGroup2 the same way.
    ''' </summary>
    Private Sub chkGroup2Item1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup2Item1.CheckedChanged
        If sender.checked = False Then chkGroup2.Checked = False
    End Sub

    Private Sub chkGroup2Item2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup2Item2.CheckedChanged
        If sender.checked = False Then chkGroup2.Checked = False
    End Sub

    Private Sub chkGroup2Item3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup2Item3.CheckedChanged
        If sender.checked = False Then chkGroup2.Checked = False
    End Sub

    Private Sub chkGroup2Item4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup2Item4.CheckedChanged
        If sender.checked = False Then chkGroup2.Checked = False
    End Sub

    ''' <summary>
    ''' Group 3's items feed chkGroup3 the same way.
    ''' </summary>
    Private Sub chkGroup3Item1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup3Item1.CheckedChanged
        If sender.checked = False Then chkGroup3.Checked = False

    End Sub

    Private Sub chkGroup3Item2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup3Item2.CheckedChanged
        If sender.checked = False Then chkGroup3.Checked = False
    End Sub

    Private Sub chkGroup3Item3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup3Item3.CheckedChanged
        If sender.checked = False Then chkGroup3.Checked = False
    End Sub

    Private Sub chkGroup3Item4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup3Item4.CheckedChanged
        If sender.checked = False Then chkGroup3.Checked = False

    End Sub
End Class
