''' <summary>
''' Shows the log of the scheduled listings, the tblLogging entries that cLog.logScheduled writes
''' (intLogType 1), newest first.
''' </summary>
Public Class frmViewLog

    Private Sub frmViewLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)

        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rs.Open("Select dtTimeStamp, txtLog from tblLogging where intLogType=1 order by dtTimeStamp desc")
        Do Until rs.EOF
            Dim li As New ListViewItem(DisplayString(rs.Fields("dtTimeStamp").Value))
            li.SubItems.Add(DisplayString(rs.Fields("txtLog").Value))
            lvLog.Items.Add(li)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub
End Class
