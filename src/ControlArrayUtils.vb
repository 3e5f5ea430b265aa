Imports System.Windows.Forms
Imports System.Collections
Imports Microsoft.VisualBasic.Collection

''' <summary>
''' Builds arrays of numbered controls, such as lbl0, lbl1. m_controls is Shared, so every
''' constructor or getControlArray call replaces the list used by all callers.
''' </summary>
Public Class ControlArrayUtils

    'this helps deal with beginning indexes not starting with 0
    Private Shared m_controls As Collection

    Public Sub New(ByVal myForm As Form)
        m_controls = New Collection

        Dim aControlWalker As New ControlWalker(myForm)
    End Sub

    ''' <summary>
    ''' Searches every nested control. The highest number found sets the length, gaps stay Nothing,
    ''' and Nothing is returned if no control matches. With the separator left empty, lbl0 and lbl2
    ''' give three slots with the middle one Nothing.
    ''' </summary>
    Public Shared Function getControlArray(ByVal frm As Form, ByVal controlName As String, Optional ByVal separator As String = "") As Array
        m_controls = New Collection
        Dim aControlWalker As New ControlWalker(frm)

        Dim ControlList As New ArrayList
        Dim aType As Type
        Dim i As Short, controlIndex As Short
        Dim ctl, ctlNew As Windows.Forms.Control
        Dim intLoc As Short


        'get the last index
        controlIndex = -1
        For i = 1 To m_controls.Count
            ctl = m_controls(i)
            'the control name must start with controlName & separator
            intLoc = ctl.Name.ToLower().IndexOf(controlName.ToLower() & separator)
            ' A position of 0 means the name starts with the prefix. The comparison ignores case.
            If intLoc = 0 Then
                Dim strIndex As String = ctl.Name.Substring(controlName.Length + Len(separator))
                ' Only an all-digit suffix counts, so lbl1a is ignored.
                If IsInteger(strIndex) Then
                    If Val(strIndex) > controlIndex Then
                        controlIndex = Val(strIndex)
                    End If
                End If
            End If
        Next

        'Build the array
        If controlIndex > -1 Then
            For i = 0 To controlIndex
                ctlNew = getControlFromName2(frm, controlName, (i), separator)
                ' The array's element type comes from the last control found.
                If Not ctlNew Is Nothing Then aType = ctlNew.GetType()
                ControlList.Add(ctlNew)
            Next
        End If
        If Not IsNothing(aType) Then
            Return ControlList.ToArray(aType)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Index detection only looks at the form's direct children. The lookup also goes one level
    ''' deeper. The result is typed Control, so mixed types fit, and it is empty when nothing
    ''' matches.
    ''' </summary>
    Public Shared Function getMixedControlArray(ByVal frm As Form, ByVal controlName As String, Optional ByVal separator As String = "") As Windows.Forms.Control()
        'Similar to getControlArray() above, but with the following
        'differences:
        '- can now merge array elements from several control types
        '  iow, from "anylabel_" to "anylabel2_", it keeps looking for
        '  controls beginning with controlName and separator
        '- Index detection starts at 0 to preserve backward compat
        '  even though it can start at other base index...

        Dim ControlList As New ArrayList
        Dim ctlNew As Windows.Forms.Control
        Dim iNewIndex, iControlIndex As Short
        Dim BaseName As String
        Dim LocInt As Short
        Dim ctl As Windows.Forms.Control

        iControlIndex = -1
        For Each ctl In frm.Controls
            LocInt = ctl.Name.ToLower().IndexOf(controlName.ToLower() & separator)
            If LocInt = 0 Then
                BaseName = ctl.Name.Substring(controlName.Length + Len(separator))
                If IsInteger(BaseName) Then
                    If Val(BaseName) > iControlIndex Then
                        iControlIndex = Val(BaseName)
                    End If
                End If
            End If
        Next

        'Build the array
        If iControlIndex > -1 Then
            For iNewIndex = 0 To iControlIndex
                ctlNew = getControlFromName(frm, controlName, iNewIndex, separator)
                ControlList.Add(ctlNew)
            Next
        End If

        Return ControlList.ToArray(GetType(Windows.Forms.Control))
    End Function

    ''' <summary>
    ''' Searches the flattened m_controls, so it finds controls at any depth, but only after the
    ''' walker has filled the list.
    ''' </summary>
    Private Shared Function getControlFromName2(ByRef frm As Windows.Forms.Form, ByVal controlName As String, ByVal index As Short, ByVal separator As String) As Windows.Forms.Control
        Dim testControl As Windows.Forms.Control
        controlName = controlName + separator + CStr(index)
        'this actually gets used often
        For i As Integer = 1 To m_controls.Count
            testControl = m_controls(i)
            If String.Compare(testControl.Name, controlName, True) = 0 Then
                Return testControl
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Nesting deeper than a group box or panel on the form is not searched. The first match wins.
    ''' </summary>
    Private Shared Function getControlFromName(ByRef frm As Windows.Forms.Form, ByVal controlName As String, ByVal index As Short, ByVal separator As String) As Windows.Forms.Control
        controlName = controlName + separator + CStr(index)

        'Since most control array references are for controls one
        'level deep, first look in the form's own Controls collection,
        'then one level deeper (group boxes, panels).

        Dim ctlChild As Windows.Forms.Control

        For Each ctlChild In frm.Controls
            If String.Compare(ctlChild.Name, controlName, True) = 0 Then
                Return ctlChild
            End If
        Next


        For Each ctlOutsideChild As Windows.Forms.Control In frm.Controls
            For Each ctlInsideChild As Windows.Forms.Control In ctlOutsideChild.Controls
                If String.Compare(ctlInsideChild.Name, controlName, True) = 0 Then
                    Return ctlInsideChild
                End If
            Next
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' True only for a non-empty string of digits, so signs and spaces fail.
    ''' </summary>
    Private Shared Function IsInteger(ByVal Value As String) As Boolean
        Dim c As Char
        If Value = "" Then Return False
        For Each c In Value
            If Char.IsDigit(c) = False Then Return False
        Next
        Return True
    End Function


    ''' <summary>
    ''' Adds every descendant to the shared m_controls depth-first, each parent before its children.
    ''' Container is late-bound and must expose HasChildren and Controls.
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
