' Sets up a test form with a table, an HTML editor, a text box and two buttons. On load one sample
' row is added to the table model. One button shows the editor's markup as plain text, and the
' other asks the editor to enlarge its font.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Call

Public Class frmTest

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Context As ApiContext

    Private Sub frmTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The row gets five cell values, and the last cell is left empty with Nothing.
        Dim newrow As XPTable.Models.Row = New XPTable.Models.Row(New String() {"966767", "New Title", "5", "Action", Nothing})
        TableModel1.Rows.Add(newrow)
    End Sub

    Private Sub XPWatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XPWatch.Click

    End Sub

    Private Sub XPWatch_BeginEditing(ByVal sender As Object, ByVal e As XPTable.Events.CellEditEventArgs) Handles XPWatch.BeginEditing
        ' Column indexes start at zero, so 3 is the fourth column, which holds "Action" in the
        ' sample row.
        If e.Column = 3 Then

        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextBox1.Clear()
        ' The box shows the editor's current markup as raw text, so any tags appear as typed.
        TextBox1.Text = Html1.InnerHtml

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Html1.FormatFontIncrease()

    End Sub
End Class
