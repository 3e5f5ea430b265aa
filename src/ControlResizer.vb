Imports System.Windows.Forms

''' <summary>
''' Moves and resizes every nested control by the codes in its Tag. Call InitResizer once, then
''' FormResized on each resize.
''' </summary>
Public Class ControlResizer

    Private HPercent As Double
    Private WPercent As Double
    Private TPercent As Double
    Private lPercent As Double

    Private FormMinWidth As Long
    Private FormMinHeight As Long
    Private FormOldWidth As Long
    Private FormOldHeight As Long

    Private Inited As Boolean

    Private IgnoreNextIfNotMax As Boolean

    Private Shared m_controls As Collection


    'Controls are resized according to the characters of their Tag:
    'positions 1 to 5 stand for Left/Top/Width/Height/Font
    '1 = keep the ratio to the form, 2 = add the form's size change,
    '3 = add the form's size change, but not below 0

    'Form reset in InitResizer


    Public Sub InitResizer(ByVal frm As Form, ByVal MinWidth As Long, ByVal MinHeight As Long)


        'Form Reset
        FormOldWidth = frm.Width
        FormOldHeight = frm.Height

        ' These minimums clamp the form in FormResized. The stored old size is a divisor there, so
        ' it must not be zero.
        FormMinWidth = MinWidth
        FormMinHeight = MinHeight

        Inited = True

    End Sub

    Public Sub FormResized(ByVal frm As Form)

        ' Errors 438, 11 and 5 resume at the next statement, so one failing control does not stop the
        ' rest. Error 80000 ends quietly, and any other error shows a message.
        On Error GoTo ErrHandler


        If Not Inited Then
            ' The handler exits quietly on 80000, so calling before InitResizer does nothing.
            Err.Raise(80000, , "Initiate resize module before resizing")
            Exit Sub
        End If

        'check if its minimized... if so, we're done
        'we'll check flag when next resize event comes in
        If frm.WindowState = FormWindowState.Minimized Then
            ' Scaling to a minimized size is skipped, and the old size remains the baseline.
            IgnoreNextIfNotMax = True
            Exit Sub
        End If

        'handle cases when coming back from minimized state
        If IgnoreNextIfNotMax Then
            IgnoreNextIfNotMax = False
            If frm.WindowState <> FormWindowState.Maximized Then
                Exit Sub
            End If
        End If


        'set min size
        If frm.Width < FormMinWidth Then
            frm.Width = FormMinWidth
        End If

        If frm.Height < FormMinHeight Then
            frm.Height = FormMinHeight
        End If

        Dim dX As Long = frm.Width - FormOldWidth
        Dim dY As Long = frm.Height - FormOldHeight
        Dim iPercentW As Long = ((frm.Width - FormOldWidth) / FormOldWidth) * 100
        Dim iPercentH As Long = ((frm.Height - FormOldHeight) / FormOldHeight) * 100

        Dim Looper As Integer
        Dim ControlObject As Windows.Forms.Control

        ' Rebuilt on each call, so controls added since the last resize are included.
        m_controls = New Microsoft.VisualBasic.Collection

        Dim aControlWalker As New ControlWalker(frm)

        'it has the controls loaded
        For Looper = 1 To m_controls.Count
            ControlObject = m_controls.Item(Looper)

            'Left
            Select Case Mid(ControlObject.Tag, 1, 1)
                Case 1 'Maintain Size Ratio
                    'this is the ratio of left value to form width
                    lPercent = ControlObject.Left / FormOldWidth
                    ControlObject.Left = frm.Width * lPercent

                Case 2 'Add
                    'eg. to add width, take control and add the diff of widths
                    ControlObject.Left = ControlObject.Left + dX

                Case 3 'Add, not below 0
                    If ControlObject.Left + dX < 0 Then
                        ControlObject.Left = 0
                    Else
                        ControlObject.Left = ControlObject.Left + dX
                    End If
            End Select

            'Top
            Select Case Mid(ControlObject.Tag, 2, 1)
                Case 1 'Maintain Size Ratio
                    TPercent = ControlObject.Top / FormOldHeight
                    ControlObject.Top = frm.Height * TPercent
                Case 2 'Add
                    ControlObject.Top = ControlObject.Top + dY
                Case 3 'Add, not below 0
                    If ControlObject.Top + dY < 0 Then
                        ControlObject.Top = 0
                    Else
                        ControlObject.Top = ControlObject.Top + dY
                    End If
            End Select

            'Width
            Select Case Mid(ControlObject.Tag, 3, 1)
                Case 1 'Maintain Size Ratio
                    WPercent = ControlObject.Width / FormOldWidth
                    ControlObject.Width = frm.Width * WPercent
                Case 2 'Add
                    ControlObject.Width = ControlObject.Width + dX
                Case 3 'Add, not below 0
                    If ControlObject.Width + dX < 0 Then
                        ControlObject.Width = 0
                    Else
                        ControlObject.Width = ControlObject.Width + dX
                    End If
            End Select

            'Height
            Select Case Mid(ControlObject.Tag, 4, 1)
                Case 1 'Maintain Size Ratio
                    HPercent = ControlObject.Height / FormOldHeight
                    ControlObject.Height = frm.Height * HPercent
                Case 2 'Add
                    ControlObject.Height = ControlObject.Height + dY
                Case 3 'Add, not below 0
                    If ControlObject.Height + dY < 0 Then
                        ControlObject.Height = 0
                    Else
                        ControlObject.Height = ControlObject.Height + dY
                    End If
            End Select

            'Font
            Select Case Mid(ControlObject.Tag, 5, 1)
                Case 1 'Font size follows the control's height
                    HPercent = ControlObject.Height / FormOldHeight
                    ' The font's pixel height is half the control's height, e.g. 30 gives 15.
                    ControlObject.Font = New Font(ControlObject.Font.Name, ControlObject.Height / 2, _
                        ControlObject.Font.Style, GraphicsUnit.Pixel)
                Case 2 'Add
                    ControlObject.Font = New Font(ControlObject.Font.Name, ControlObject.Font.Size + dY, _
                        ControlObject.Font.Style, ControlObject.Font.Unit)
                Case 3 'Add, not below 0
                    If ControlObject.Font.Size + dY > 0 Then
                        ControlObject.Font = New Font(ControlObject.Font.Name, ControlObject.Font.Size + dY, _
                            ControlObject.Font.Style, ControlObject.Font.Unit)
                    End If
            End Select

        Next
        ' The new size becomes the baseline, so each resize scales from the previous one, not from
        ' the first layout.
        FormOldWidth = frm.Width
        FormOldHeight = frm.Height

        Exit Sub

ErrHandler:
        If Err.Number = 438 Then Err.Clear() : Resume Next
        If Err.Number = &HB Then Err.Clear() : Resume Next
        If Err.Number = 80000 Then
            Exit Sub
        End If
        If Err.Number = &H5 Then
            Err.Clear() : Resume Next
        End If
        MsgBox2.MsgBox3("Error " & Err.Number & vbCrLf & Err.Description, "cControlResizer.FormResized", MsgBox2.MsgType.ProgramError)
        Exit Sub

    End Sub


    ''' <summary>
    ''' Same depth-first walk as in ControlArrayUtils, filling this class's shared list.
    ''' </summary>
    Private Class ControlWalker
        Dim mContainer As Object
        Public Sub New(ByVal Container As Object)
            Dim ctlChild As Windows.Forms.Control
            If Container.haschildren Then
                'Add controls to collection
                For Each ctlChild In Container.controls()
                    m_controls.Add(ctlChild)
                    If ctlChild.HasChildren Then
                        Dim ctlcol2 As New ControlWalker(ctlChild)
                    End If
                Next ctlChild
            End If
        End Sub
    End Class

End Class
