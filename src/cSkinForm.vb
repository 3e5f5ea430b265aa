' Colors a form: a fixed back color when themes are off, otherwise setting-based colors on every
' control that ControlsCollection gathers, with per-type colors overriding the general font color.
Option Strict On

Public Class cSkinForm
    Public Shared Sub SkinForm(ByVal frm As Form)

        If [Global].UseThemes = False Then
            frm.BackColor = System.Drawing.Color.LightSteelBlue
        Else
            frm.BackColor = My.Settings.FormBackColor
            Dim MyControls As New Collection 'Collection of controls
            Dim MyControl As Windows.Forms.Control
            Dim MyControlsCollection As New ControlsCollection(frm)
            MyControls = MyControlsCollection.Controls

            For Each MyControl In MyControls
                ' Controls whose name contains "xxx" keep their own colors, since InStr returns 0
                ' only when that text is absent.
                If InStr(MyControl.Name, "xxx") = 0 Then
                    MyControl.ForeColor = My.Settings.FormFontColor
                    'Panel back color
                    If MyControl.GetType Is GetType(Panel) Then
                        MyControl.BackColor = My.Settings.FormPanelBackColor
                    End If
                    ' GetType Is matches the exact runtime type, so a class derived from Panel,
                    ' Label, GroupBox or Button keeps only the general font color.
                    If MyControl.GetType Is GetType(Label) Then
                        ' Replaces the FormFontColor set above, as the later assignment wins.
                        MyControl.ForeColor = My.Settings.FormLabelTextColor
                    End If
                    If MyControl.GetType Is GetType(GroupBox) Then
                        MyControl.BackColor = My.Settings.FormGroupBoxBackgroundColor
                        MyControl.ForeColor = My.Settings.FormGroupBoxTextColor
                    End If
                    If MyControl.GetType Is GetType(Button) Then
                        MyControl.ForeColor = My.Settings.FormButtonTextColor
                    End If
                End If
            Next MyControl
        End If

    End Sub
End Class
