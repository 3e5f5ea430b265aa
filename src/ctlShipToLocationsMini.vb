' Shows up to three groups of shipping-location checkboxes, each made of one group box and four
' item boxes, which Initialize fills from the ShipLocations rows for the site held in p_SiteId.
' Set p_SiteId and Context before calling Initialize; if the site has no rows, Initialize asks
' cShipToLocations to refresh once and reads again. A selection leaves the control as a list of
' Tag values, through ReturnValuesAsCollection or its comma-joined string form. It comes back
' through FillInitialValues or FillInitialValuesFromString, which check each box whose Tag
' matches. While a group box is checked, its own tag stands for the whole group instead of its
' item tags.
Imports eBay.Service.Core

Public Class ctlShipToLocationsMini

    ''' <summary>
    ''' Handed to cShipToLocations when Initialize finds no rows, so it must be assigned before
    ''' Initialize runs if that refresh is to work.
    ''' </summary>
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Read only by Initialize, which puts it in the siteid filter of its query.
    ''' </summary>
    Private m_siteid As Integer

    ''' <summary>
    ''' Changing this has no effect on boxes already loaded; only a later call to Initialize uses
    ''' the new value.
    ''' </summary>
    Property p_SiteId() As Integer
        Get
            Return m_siteid
        End Get
        Set(ByVal value As Integer)
            m_siteid = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the string by appending each tag plus a comma, then removing the last character. Tags
    ''' "A" and "B" become "A,B," and then "A,B".
    ''' </summary>
    Public Function ReturnValuesAsString() As String
        Dim col As New Soap.StringCollection
        col = ReturnValuesAsCollection()

        Dim outString As String = ""

        For i = 0 To col.Count - 1
            outString = outString & col(i) & ","
        Next
        ' An empty selection leaves the string empty, and the length check skips the trim, so ""
        ' is returned.
        If outString.Length > 0 Then
            outString = Mid(outString, 1, outString.Length - 1)
        End If

        Return outString
    End Function
    ''' <summary>
    ''' Walks the three groups in order, so the list is ordered by group. For each group it adds
    ''' either the group box tag alone, when that box is checked, or the tags of whichever item
    ''' boxes are checked. So a group with all four items checked but its group box unchecked yields
    ''' four tags, not one.
    ''' </summary>
    Public Function ReturnValuesAsCollection() As Soap.StringCollection
        Dim col As New Soap.StringCollection
        Dim outString As String = ""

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


        Return col
    End Function
    ''' <summary>
    ''' Splits on commas with no trimming, so spaces around a value stay part of it and must match a
    ''' Tag exactly.
    ''' </summary>
    Public Sub FillInitialValuesFromString(ByVal colString As String)
        Dim stringCol As New Soap.StringCollection
        Dim strings() As String = colString.Split(",")
        For i = 0 To UBound(strings)
            stringCol.Add(strings(i))
        Next
        FillInitialValues(stringCol)
    End Sub
    ''' <summary>
    ''' Replaces the current selection: every checkbox directly in Me.Controls is cleared first,
    ''' then the given values are applied. Radio buttons are not cleared, only set.
    ''' </summary>
    Public Sub FillInitialValues(ByVal col As Soap.StringCollection)
        'clear all checkboxes
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is CheckBox Then
                Dim chk As CheckBox = ctl
                chk.Checked = False
            End If
        Next


        ' Each value checks the first control, in Me.Controls order, whose Tag equals it, then
        ' jumps to nextitem, so one value never checks two controls. Values matching no Tag are
        ' ignored. Checking a group box here also checks its four items through that box's
        ' CheckedChanged handler.
        For i = 0 To col.Count - 1
            For Each ctl As Control In Me.Controls
                If TypeOf ctl Is CheckBox Then
                    Dim chk As CheckBox = ctl
                    If col(i) = chk.Tag Then
                        chk.Checked = True
                        GoTo nextitem
                    End If
                ElseIf TypeOf ctl Is RadioButton Then
                    Dim rb As RadioButton = ctl
                    If col(i) = rb.Tag Then
                        rb.Checked = True
                        GoTo nextitem
                    End If
                End If
            Next
nextitem:
        Next
    End Sub
    Private Sub UseDefaults()

    End Sub

    ''' <summary>
    ''' Reads rows for the current site in GroupId then ShipToLocationId order, so item slots within
    ''' a group are filled in id order. It only sets Text, Tag and Visible on boxes, so boxes with
    ''' no row keep their designer state.
    ''' </summary>
    Public Sub Initialize()
        Dim rs As New ADODB.Recordset

        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rs.ActiveConnection = cnn


        Dim col1cnt As Integer
        Dim col2cnt As Integer
        Dim col3cnt As Integer
        Dim sql As String = "Select * from ShipLocations where siteid=" & m_siteid.ToString & " order by GroupId, ShipToLocationId asc"
        ' Allows a single refresh attempt. If the table is still empty after a successful refresh,
        ' the second pass finds inits False and falls through, instead of jumping back to again
        ' forever.
        Dim inits As Boolean
        inits = True
        Dim refreshComplete As Boolean = False
again:

        rs.Open(sql)

        ' The counters count item slots used per group and are reset on each pass through again.
        col1cnt = 0 : col2cnt = 0 : col3cnt = 0

        ' With no rows and a refresh that fails, or a second empty read, the method returns
        ' without touching any box.
        If rs.EOF = True Then
            rs.Close()
            If inits = True Then
                inits = False
                Dim gl As New cShipToLocations
                gl.Context = Context
                refreshComplete = gl.RefreshShipToLocations
                If refreshComplete = True Then
                    GoTo again
                End If
            End If

        Else
            Do While rs.EOF = False
                Dim thegroup As Integer = rs.Fields("GroupId").Value
                Dim loctext As String = rs.Fields("ShipToLocationText").Value
                Dim locname As String
                ' A null ShipToLocationName gives an empty Tag, so such a box reports "" when
                ' selected.
                If rs.Fields("ShipToLocationName").Value Is DBNull.Value = True Then
                    locname = ""
                Else
                    locname = rs.Fields("ShipToLocationName").Value

                End If
                ' A MainGroup row sets the group box of its group. If a group has more than one
                ' such row, the last one read wins. Group numbers other than 1, 2 and 3 are
                ' skipped.
                If rs.Fields("MainGroup").Value = True Then
                    'load checkboxes first for "macro"
                    If thegroup = 1 Then
                        chkGroup1.Text = loctext
                        chkGroup1.Tag = locname
                        chkGroup1.Visible = True
                    ElseIf thegroup = 2 Then
                        chkGroup2.Text = loctext
                        chkGroup2.Tag = locname
                        chkGroup2.Visible = True
                    ElseIf thegroup = 3 Then
                        chkGroup3.Text = loctext
                        chkGroup3.Tag = locname
                        chkGroup3.Visible = True
                    End If
                Else
                    ' Other rows fill Item1 to Item4 of their group in the order read. A fifth row
                    ' in a group finds its counter at 4, matches no branch and is dropped.
                    ' Example: item ids 10 to 14 in group 2 fill Item1 to Item4 with 10 to 13, and
                    ' 14 is not shown.
                    If thegroup = 1 Then
                        If col1cnt = 0 Then
                            chkGroup1Item1.Text = loctext
                            chkGroup1Item1.Tag = locname
                            chkGroup1Item1.Visible = True
                            col1cnt += 1
                        ElseIf col1cnt = 1 Then
                            chkGroup1Item2.Text = loctext
                            chkGroup1Item2.Tag = locname
                            chkGroup1Item2.Visible = True
                            col1cnt += 1
                        ElseIf col1cnt = 2 Then
                            chkGroup1Item3.Text = loctext
                            chkGroup1Item3.Tag = locname
                            chkGroup1Item3.Visible = True
                            col1cnt += 1
                        ElseIf col1cnt = 3 Then
                            chkGroup1Item4.Text = loctext
                            chkGroup1Item4.Tag = locname
                            chkGroup1Item4.Visible = True
                            col1cnt += 1
                        End If
                    ElseIf thegroup = 2 Then
                        If col2cnt = 0 Then
                            chkGroup2Item1.Text = loctext
                            chkGroup2Item1.Tag = locname
                            chkGroup2Item1.Visible = True
                            col2cnt += 1
                        ElseIf col2cnt = 1 Then
                            chkGroup2Item2.Text = loctext
                            chkGroup2Item2.Tag = locname
                            chkGroup2Item2.Visible = True
                            col2cnt += 1
                        ElseIf col2cnt = 2 Then
                            chkGroup2Item3.Text = loctext
                            chkGroup2Item3.Tag = locname
                            chkGroup2Item3.Visible = True
                            col2cnt += 1
                        ElseIf col2cnt = 3 Then
                            chkGroup2Item4.Text = loctext
                            chkGroup2Item4.Tag = locname
                            chkGroup2Item4.Visible = True
                            col2cnt += 1
                        End If
                    ElseIf thegroup = 3 Then
                        If col3cnt = 0 Then
                            chkGroup3Item1.Text = loctext
                            chkGroup3Item1.Tag = locname
                            chkGroup3Item1.Visible = True
                            col3cnt += 1
                        ElseIf col3cnt = 1 Then
                            chkGroup3Item2.Text = loctext
                            chkGroup3Item2.Tag = locname
                            chkGroup3Item2.Visible = True
                            col3cnt += 1
                        ElseIf col3cnt = 2 Then
                            chkGroup3Item3.Text = loctext
                            chkGroup3Item3.Tag = locname
                            chkGroup3Item3.Visible = True
                            col3cnt += 1
                        ElseIf col3cnt = 3 Then
                            chkGroup3Item4.Text = loctext
                            chkGroup3Item4.Tag = locname
                            chkGroup3Item4.Visible = True
                            col3cnt += 1
                        End If
                    End If
                End If
                rs.MoveNext()
            Loop
            rs.Close()
        End If

    End Sub

    Private Sub ctlShipToLocations_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Copies the group box state onto all four items, whether the change came from a click or from
    ''' code such as FillInitialValues.
    ''' </summary>
    Private Sub chkGroup1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup1.CheckedChanged
        chkGroup1Item1.Checked = chkGroup1.Checked
        chkGroup1Item2.Checked = chkGroup1.Checked
        chkGroup1Item3.Checked = chkGroup1.Checked
        chkGroup1Item4.Checked = chkGroup1.Checked

    End Sub

    Private Sub chkGroup2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup2.CheckedChanged
        chkGroup2Item1.Checked = chkGroup2.Checked
        chkGroup2Item2.Checked = chkGroup2.Checked
        chkGroup2Item3.Checked = chkGroup2.Checked
        chkGroup2Item4.Checked = chkGroup2.Checked

    End Sub

    Private Sub chkGroup3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup3.CheckedChanged
        chkGroup3Item1.Checked = chkGroup3.Checked
        chkGroup3Item2.Checked = chkGroup3.Checked
        chkGroup3Item3.Checked = chkGroup3.Checked
        chkGroup3Item4.Checked = chkGroup3.Checked

    End Sub

    ''' <summary>
    ''' Turns the Enabled state of all fifteen boxes, three group and twelve item, on or off
    ''' together.
    ''' </summary>
    Private Sub EnableFields(ByVal SetVal As Boolean)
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
    ''' Clearing an item clears its group box, so ReturnValuesAsCollection stops reporting the group
    ''' tag and lists checked items one by one. Checking an item never checks the group box.
    ''' </summary>
    Private Sub chkGroup1Item1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGroup1Item1.CheckedChanged
        If sender.checked = False Then
            chkGroup1.Checked = False
        End If
    End Sub

    Private Sub chkGroup1Item2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup1Item2.CheckedChanged
        If sender.checked = False Then
            chkGroup1.Checked = False
        End If
    End Sub

    Private Sub chkGroup1Item3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup1Item3.CheckedChanged
        If sender.checked = False Then
            chkGroup1.Checked = False
        End If
    End Sub

    Private Sub chkGroup1Item4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup1Item4.CheckedChanged
        If sender.checked = False Then
            chkGroup1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule for group 2: any item being unchecked unchecks chkGroup2.
    ''' </summary>
    Private Sub chkGroup2Item1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGroup2Item1.CheckedChanged
        If sender.checked = False Then
            chkGroup2.Checked = False
        End If
    End Sub

    Private Sub chkGroup2Item2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGroup2Item2.CheckedChanged
        If sender.checked = False Then
            chkGroup2.Checked = False
        End If
    End Sub

    Private Sub chkGroup2Item3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGroup2Item3.CheckedChanged
        If sender.checked = False Then
            chkGroup2.Checked = False
        End If
    End Sub

    Private Sub chkGroup2Item4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGroup2Item4.CheckedChanged
        If sender.checked = False Then
            chkGroup2.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule for group 3: any item being unchecked unchecks chkGroup3.
    ''' </summary>
    Private Sub chkGroup3Item1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGroup3Item1.CheckedChanged
        If sender.checked = False Then
            chkGroup3.Checked = False
        End If
    End Sub

    Private Sub chkGroup3Item2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGroup3Item2.CheckedChanged
        If sender.checked = False Then
            chkGroup3.Checked = False
        End If
    End Sub

    Private Sub chkGroup3Item3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGroup3Item3.CheckedChanged
        If sender.checked = False Then
            chkGroup3.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Last of the twelve item handlers. Each one only reacts to unchecking, so checking all four
    ''' items by hand still leaves the group box unchecked.
    ''' </summary>
    Private Sub chkGroup3Item4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGroup3Item4.CheckedChanged
        If sender.checked = False Then
            chkGroup3.Checked = False
        End If
    End Sub

End Class
