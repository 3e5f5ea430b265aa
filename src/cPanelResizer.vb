''' <summary>
''' Rescales every control inside a panel according to the control's Tag. Characters 1 to 5 of the
''' Tag select the rule for left, top, width, height and font in turn. For the first four, digit 1
''' scales the value in proportion to the panel size. Digits 2 and 3 add the change in panel size in
''' pixels, and 3 also clamps the result at zero. Any other character leaves that property
''' unchanged.
''' </summary>
Public Class cPanelResizer

    Private HPercent As Double
    Private WPercent As Double
    Private TPercent As Double
    Private lPercent As Double
    Private PanelMinWidth As Long
    Private PanelMinHeight As Long
    Private PanelOldWidth As Long
    Private PanelOldHeight As Long
    Private Inited As Boolean
    Private IgnoreNextIfNotMax As Boolean
    ''' <summary>
    ''' Must run before PanelResized. It records the base size that the first resize is measured
    ''' from, and the minimum size the panel is held to.
    ''' </summary>
    Public Sub InitResizer(ByVal pnl As Panel, ByVal MinWidth As Long, ByVal MinHeight As Long)
        PanelOldWidth = pnl.Width
        PanelOldHeight = pnl.Height
        PanelMinWidth = MinWidth
        PanelMinHeight = MinHeight
        Inited = True
    End Sub

    ''' <summary>
    ''' Constructing one adds every descendant of the container to the shared m_controls, depth
    ''' first, with each parent added before its children.
    ''' </summary>
    Private Class ControlWalker
        Private mContainer As Object
        Public Sub New(ByVal Container As Object)
            If Container.haschildren Then
                For Each ctl As Control In Container.controls
                    m_controls.Add(ctl)
                    If ctl.HasChildren Then
                        Dim tControl As New ControlWalker(ctl)
                    End If
                Next
            End If
        End Sub
    End Class
    ''' <summary>
    ''' Shared so that nested walkers append to one list. PanelResized replaces the list before each
    ''' walk.
    ''' </summary>
    Private Shared m_controls As Collection
    Public Sub PanelResized(ByVal pnl As Panel)
        On Error GoTo L0

        If Not Inited Then Err.Raise(80000, , "Initiate resize module before resizing") : Exit Sub

        ' The clamp comes before the differences are taken, so the controls are laid out for the
        ' clamped size.
        If pnl.Width < PanelMinWidth Then pnl.Width = PanelMinWidth
        If pnl.Height < PanelMinHeight Then pnl.Height = PanelMinHeight

        Dim EWdiff As Long
        Dim iSdiff As Long
        Dim wDiff As Long
        Dim hDiff As Long
        ' Pixel deltas for rules 2 and 3. For example, an old width of 400 and a new width of 500
        ' give EWdiff = 100.
        EWdiff = pnl.Width - PanelOldWidth
        iSdiff = pnl.Height - PanelOldHeight
        wDiff = (pnl.Width - PanelOldWidth) / PanelOldWidth * 100
        hDiff = (pnl.Height - PanelOldHeight) / PanelOldHeight * 100
        Dim x As Long
        m_controls = New Collection
        Dim CW As New ControlWalker(pnl)
        For x = 1 To m_controls.Count
            Dim ctl As Control = m_controls(x)

            Select Case Mid(ctl.Tag, 1, 1)
                Case 1 'Left Relative to window width
                    ' A control at Left 100 in a 400 wide panel moves to 125 when the panel grows
                    ' to 500.
                    lPercent = ctl.Left / PanelOldWidth
                    ctl.Left = pnl.Width * lPercent

                Case 2 'Left Stays relative to left side of window
                    ctl.Left = ctl.Left + EWdiff

                Case 3 'Left Stays relative to right side of window
                    If ctl.Left + EWdiff < 0 Then
                        ctl.Left = 0
                    Else
                        ctl.Left = ctl.Left + EWdiff
                    End If

            End Select

            Select Case Mid(ctl.Tag, 2, 1)
                Case 1 'Top Relative to ITEMPANEL Height
                    TPercent = ctl.Top / PanelOldHeight
                    ctl.Top = pnl.Height * TPercent

                Case 2 'Top Stays relative to Top side of window
                    ctl.Top = ctl.Top + iSdiff

                Case 3 'Top Stays relative to Bottom side of window
                    If ctl.Top + iSdiff < 0 Then
                        ctl.Top = 0
                    Else
                        ctl.Top = ctl.Top + iSdiff
                    End If

            End Select

            Select Case Mid(ctl.Tag, 3, 1)
                Case 1 'WidthRelative to ITEMPANEL Width
                    WPercent = ctl.Width / PanelOldWidth
                    ctl.Width = pnl.Width * WPercent

                Case 2 'Width Stays relative to Left side of window
                    ctl.Width = ctl.Width + EWdiff

                Case 3 'Width Stays relative to Right side of window
                    If ctl.Width + EWdiff < 0 Then
                        ctl.Width = 0
                    Else
                        ctl.Width = ctl.Width + EWdiff
                    End If

            End Select

            Select Case Mid(ctl.Tag, 4, 1)
                Case 1 'Height Relative to Window Height
                    HPercent = ctl.Height / PanelOldHeight
                    ctl.Height = pnl.Height * HPercent

                Case 2 'Height Stays relative to Top side of window
                    ctl.Height = ctl.Height + iSdiff

                Case 3 'Height Stays relative to Bottom side of window
                    If ctl.Height + iSdiff < 0 Then
                        ctl.Height = 0
                    Else
                        ctl.Height = ctl.Height + iSdiff
                    End If

            End Select

            Select Case Mid(ctl.Tag, 5, 1)
                Case 1 'Font
                    HPercent = ctl.Height / PanelOldHeight
                    ' The font is sized in pixels at half the control height, for example 20 for a
                    ' 40 pixel tall control. The height step above has already run, so this uses
                    ' the new height.
                    ctl.Font = New Font(ctl.Font.Name, ctl.Height / 2, ctl.Font.Style, GraphicsUnit.Pixel)
                Case 2
                    ctl.Font = New Font(ctl.Font.Name, ctl.Font.Size + iSdiff, ctl.Font.Style, ctl.Font.Unit)

                Case 3
                    If ctl.Font.Size + iSdiff > 0 Then
                        ctl.Font = New Font(ctl.Font.Name, ctl.Font.Size + iSdiff, ctl.Font.Style, ctl.Font.Unit)
                    End If

            End Select

        Next
        ' The current size becomes the base for the next call, so each resize scales from the
        ' previous size rather than the initial one.
        PanelOldWidth = pnl.Width
        PanelOldHeight = pnl.Height

        Exit Sub

L0:
        ' These two errors resume at the next statement, so one failing control or a zero base
        ' size does not stop the remaining controls.
        If Err.Number = 438 Then Err.Clear() : Resume Next 'Method not found error
        If Err.Number = 11 Then Err.Clear() : Resume Next 'Divide by zero error
        ' 80000 is raised above when InitResizer has not run, and the call then does nothing.
        ' Error 5 also resumes at the next statement. Any other error is shown to the user.
        If Err.Number = 80000 Then Exit Sub 'pnl is not initted yet
        If Err.Number = 5 Then Err.Clear() : Resume Next
        MsgBox2.MsgBox3("Error " & Err.Number & vbNewLine & Err.Description, "cPanelResizer.PanelResized", MsgBox2.MsgType.ProgramError)
    End Sub

End Class
