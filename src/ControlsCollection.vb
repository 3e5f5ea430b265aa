' Walks a control tree depth-first and collects every descendant into a Shared collection, which
' the Controls property exposes. Because the field is Shared, each construction starts a new
' collection, and every instance's Controls then returns the most recent walk.
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Collection


Public Class ControlsCollection

    Private Shared m_controls As Collection

    Public Sub New(ByVal myForm As Control)
        m_controls = New Collection()

        Dim aControlWalker As New ControlWalker(myForm)
    End Sub

    Public ReadOnly Property Controls() As Collection
        Get
            Return m_controls
        End Get
    End Property

    Private Class ControlWalker

        Dim mContainer As Object
        Public Sub New(ByVal Container As Object)
            Dim ctlChild As Windows.Forms.Control
            If Container.haschildren Then
                'Add controls to collection
                For Each ctlChild In Container.controls()
                    ' Each parent is added before its children, so the order is pre-order; the
                    ' root passed to the constructor is never added.
                    m_controls.Add(ctlChild)
                    If ctlChild.HasChildren Then
                        Dim ctlcol2 As New ControlWalker(ctlChild)
                    End If
                Next ctlChild
            End If
        End Sub
    End Class

End Class
