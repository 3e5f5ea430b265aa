''' <summary>
''' Binds form controls to database columns by naming convention. Call Init first: it stores the
''' query and creates both collections. Next, AddFields picks out input controls. ReadFields then
''' loads the first row of the query into them, and SaveFields writes their values plus any extra
''' pairs through cDatabase. A control's column name is its name from the fourth character on, so
''' "txtTitle" maps to column "Title" both when reading and saving.
''' </summary>
Public Class cFieldFiller
    ''' <summary>
    ''' Controls chosen by AddFields. ReadFields, SaveFields, EnableInput and MakeVisible all walk
    ''' this same set, so it must exist (via Init or AddFields) before any of them runs.
    ''' </summary>
    Private frmControls As Collection
    Private strSQL As String = ""
    ''' <summary>
    ''' Extra name/value pairs added to every save after the control values. Only Init clears it, so
    ''' pairs pile up across repeated SaveFields calls.
    ''' </summary>
    Private AddValues As Collection

    ''' <summary>
    ''' Resets both collections, which discards earlier AddFields results and additional values.
    ''' AddAdditionalValue before Init has no collection to add to.
    ''' </summary>
    Public Sub Init(ByVal SQLString As String)
        strSQL = SQLString
        frmControls = New Collection
        AddValues = New Collection
    End Sub

    ''' <summary>
    ''' The pair is passed to UpdateAdd after all control values, so a KeyName equal to a control's
    ''' column reaches cDatabase twice, control first.
    ''' </summary>
    Public Sub AddAdditionalValue(ByVal KeyName As String, ByVal KeyValue As Object)
        Dim UDT As New AddValueType
        UDT.KeyName = KeyName
        UDT.KeyValue = KeyValue
        AddValues.Add(UDT)
    End Sub
    ''' <summary>
    ''' Unlike Init, it swaps the query but keeps the collected controls and additional values.
    ''' </summary>
    Public Sub SetSQL(ByVal SQLString As String)
        strSQL = SQLString
    End Sub

    Public Sub EnableInput(ByVal state As Boolean)
        For Each ctl As Control In frmControls
            ctl.Enabled = state
        Next
    End Sub
    Public Sub MakeVisible(ByVal state As Boolean)
        For Each ctl As Control In frmControls
            ctl.Visible = state
        Next
    End Sub
    ''' <summary>
    ''' Replaces any earlier selection. A control is kept only if its exact type is one of the five
    ''' listed and its name starts with one of seven prefixes; "txtTitle" is kept, "lblTitle" is
    ''' not.
    ''' </summary>
    Public Sub AddFields(ByVal ctl As Control)
        frmControls = New Collection
        Dim coll As Collection
        Dim cw As New ControlsCollection(ctl)
        coll = cw.Controls

        For Each obj As Control In coll
            ' The check uses GetType Is, so a class derived from TextBox or the other types fails
            ' it and is skipped.
            If obj.GetType Is GetType(TextBox) Or obj.GetType Is GetType(CheckBox) Or obj.GetType Is GetType(ComboBox) Or obj.GetType Is GetType(DateTimePicker) Or obj.GetType Is GetType(RadioButton) Then
                If Mid(obj.Name, 1, 2) = "tx" Or Mid(obj.Name, 1, 2) = "tn" Or Mid(obj.Name, 1, 2) = "td" Or Mid(obj.Name, 1, 2) = "ch" Or Mid(obj.Name, 1, 2) = "cb" Or Mid(obj.Name, 1, 2) = "ra" Or Mid(obj.Name, 1, 2) = "dt" Then
                    frmControls.Add(obj)
                End If

            End If
        Next
    End Sub
    ''' <summary>
    ''' Same filter as the Control overload; a change to one filter must be made in both.
    ''' </summary>
    Public Sub AddFields(ByVal frm As Form)
        frmControls = New Collection
        Dim coll As Collection
        Dim cw As New ControlsCollection(frm)
        coll = cw.Controls

        For Each obj As Control In coll
            If obj.GetType Is GetType(TextBox) Or obj.GetType Is GetType(CheckBox) Or obj.GetType Is GetType(ComboBox) Or obj.GetType Is GetType(DateTimePicker) Or obj.GetType Is GetType(RadioButton) Then
                If Mid(obj.Name, 1, 2) = "tx" Or Mid(obj.Name, 1, 2) = "tn" Or Mid(obj.Name, 1, 2) = "td" Or Mid(obj.Name, 1, 2) = "ch" Or Mid(obj.Name, 1, 2) = "cb" Or Mid(obj.Name, 1, 2) = "ra" Or Mid(obj.Name, 1, 2) = "dt" Then
                    frmControls.Add(obj)
                End If

            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads only the first row of strSQL. If the query fails to open, no control changes and the
    ''' error is shown.
    ''' </summary>
    Public Sub ReadFields()
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Try
            rs.Open(strSQL)
            ' With no rows, reading a field throws. The inner handlers swallow this, so text boxes
            ' end up empty and check and radio boxes unchecked, while combos and pickers keep
            ' their previous values.
            For Each ctl As Control In frmControls
                If ctl.GetType Is GetType(TextBox) Then
                    Dim FieldName As String = Mid(ctl.Name, 4)
                    ' Clearing first means a missing column or failed conversion leaves the box
                    ' blank, not showing the prior record. Each per-field Try lets the remaining
                    ' controls still load.
                    ctl.Text = ""
                    Try
                        CType(ctl, TextBox).Text = DisplayString(rs(FieldName).Value)
                    Catch ex As Exception

                    End Try
                ElseIf ctl.GetType Is GetType(CheckBox) Then
                    Dim FieldName As String = Mid(ctl.Name, 4)
                    CType(ctl, CheckBox).Checked = False
                    Try
                        CType(ctl, CheckBox).Checked = rs(FieldName).Value
                    Catch ex As Exception

                    End Try
                ElseIf ctl.GetType Is GetType(ComboBox) Then
                    Dim FieldName As String = Mid(ctl.Name, 4)
                    Try
                        ' SaveFields writes the SelectedIndex number for a combo; here the stored
                        ' value becomes an index through GetComboIndex.
                        CType(ctl, ComboBox).SelectedIndex = GetComboIndex(rs(FieldName).Value, CType(ctl, ComboBox))
                    Catch ex As Exception

                    End Try
                ElseIf ctl.GetType Is GetType(DateTimePicker) Then
                    Dim FieldName As String = Mid(ctl.Name, 4)
                    Try
                        ' No reset comes before this, so a value that can't become a Date (for
                        ' example a null) leaves the picker unchanged.
                        CType(ctl, DateTimePicker).Value = rs(FieldName).Value
                    Catch ex As Exception

                    End Try
                ElseIf ctl.GetType Is GetType(RadioButton) Then
                    Dim FieldName As String = Mid(ctl.Name, 4)
                    CType(ctl, RadioButton).Checked = False
                    Try
                        CType(ctl, RadioButton).Checked = rs(FieldName).Value
                    Catch ex As Exception

                    End Try
                End If
            Next
            rs.Close()
        Catch ex As Exception
            MsgBox("Error - " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Collects values with UpdateInit and UpdateAdd, then writes them with UpdateOrCreateWrite
    ''' against TName and Cond. Every exception is swallowed, so the method returns normally whether
    ''' or not a write happened.
    ''' </summary>
    Public Sub SaveFields(ByVal TName As String, ByVal Cond As String)
        Dim Recs As Integer = 0

        Try
            Dim db As New cDatabase
            db.UpdateInit()
            For Each ctl As Control In frmControls
                If ctl.GetType Is GetType(TextBox) Then
                    Dim FieldName As String = Mid(ctl.Name, 4)
                    Try

                        ' The second letter of a text box name picks the conversion: "x" text, "n"
                        ' CLng, "d" CDec. Non-numeric text saves 0. CLng rounds half to even, so
                        ' "2.5" saves 2 and "3.5" saves 4. A text box with any other second letter
                        ' (say "chNote") is not written at all.
                        If Mid(ctl.Name, 2, 1) = "x" Then
                            db.UpdateAdd(FieldName, CType(ctl, TextBox).Text)
                        ElseIf Mid(ctl.Name, 2, 1) = "n" Then
                            If IsNumeric(CType(ctl, TextBox).Text) Then
                                db.UpdateAdd(FieldName, CLng(CType(ctl, TextBox).Text))
                            Else
                                db.UpdateAdd(FieldName, 0)
                            End If

                        ElseIf Mid(ctl.Name, 2, 1) = "d" Then
                            If IsNumeric(CType(ctl, TextBox).Text) Then
                                db.UpdateAdd(FieldName, CDec(CType(ctl, TextBox).Text))
                            Else
                                db.UpdateAdd(FieldName, 0)
                            End If
                        End If
                    Catch ex As Exception


                    End Try
                ElseIf ctl.GetType Is GetType(CheckBox) Then
                    Dim FieldName As String = Mid(ctl.Name, 4)
                    Try

                        db.UpdateAdd(FieldName, CType(ctl, CheckBox).Checked)

                    Catch ex As Exception

                    End Try
                ElseIf ctl.GetType Is GetType(ComboBox) Then
                    Dim FieldName As String = Mid(ctl.Name, 4)
                    Try

                        ' An empty selection saves -1.
                        db.UpdateAdd(FieldName, CType(ctl, ComboBox).SelectedIndex)

                    Catch ex As Exception

                    End Try
                ElseIf ctl.GetType Is GetType(DateTimePicker) Then
                    Dim FieldName As String = Mid(ctl.Name, 4)
                    Try
                        db.UpdateAdd(FieldName, CType(ctl, DateTimePicker).Value)
                    Catch ex As Exception

                    End Try
                ElseIf ctl.GetType Is GetType(RadioButton) Then
                    Dim FieldName As String = Mid(ctl.Name, 4)
                    Try
                        db.UpdateAdd(FieldName, CType(ctl, RadioButton).Checked)

                    Catch ex As Exception

                    End Try
                End If
            Next

            For Each ar As Object In AddValues
                Dim HoldValue As AddValueType = ar
                db.UpdateAdd(HoldValue.KeyName, HoldValue.KeyValue)
            Next
            ' RecordsAffected goes into Recs, which nothing else reads.
            Recs = db.UpdateOrCreateWrite(TName, Cond).RecordsAffected
        Catch ex As Exception

        End Try

    End Sub
    Public Structure AddValueType
        Dim KeyName As String
        Dim KeyValue As Object
    End Structure
End Class
