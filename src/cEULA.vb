''' <summary>
''' The licence agreement check of the start. A row in the EULA table means the agreement was
''' accepted before; otherwise the EULA dialog (frmRegister) is shown, and declining it fails the
''' check. SiteId and eBayUserName carry what the dialog learnt on to the new-user dialog.
''' </summary>
Public Class cEULA
    ''' <summary>
    ''' -1 means no site is known.
    ''' </summary>
    Public Shared SiteId As Integer = -1
    Public Shared eBayUserName As String = ""

    Public Shared Function CheckEULA() As Boolean
        Dim rs As New ADODB.Recordset
        Dim bAccepted As Boolean = False
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rs.Open("Select * from EULA")
        If Not rs.EOF Then
            eBayUserName = DisplayString(rs.Fields("eBayUserName").Value)
            bAccepted = True
        End If
        rs.Close()
        If bAccepted Then Return True

        ' frmRegister writes the EULA row itself when the user accepts.
        Dim frm As New frmRegister
        frm.ShowDialog()
        If frm.DialogResult = System.Windows.Forms.DialogResult.OK Then
            SiteId = frm.SiteId
            eBayUserName = frm.eBayUserName
            bAccepted = True
        End If
        frm.Dispose()

        Return bAccepted
    End Function
End Class
