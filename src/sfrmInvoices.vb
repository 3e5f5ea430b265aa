' Lets the current user view and edit their invoice settings: six personal message lines, and
' whether a logo picture is used along with its file path. On load, the details fetched through
' cInvoices fill the controls. Saving copies the controls back into the same InvoiceInfo structure
' and passes it to cInvoices, and a confirmation is shown only when the save returns 1.
Option Explicit On

Public Class sfrmInvoices

    Private InvoiceInfo As cInvoices.InvoiceDetailsType
    Private c_invoices As New cInvoices

    ''' <summary>
    ''' Indexes 1 to 6 hold the message boxes; index 0 is never set.
    ''' </summary>
    Private PersonalMessage(6) As TextBox

    Private Sub UseLogo(ByVal state As Boolean)
        ' The stored path is loaded only while the box is empty, so a browsed but unsaved filename is kept.
        If txtLogoFilename.Text = "" Then txtLogoFilename.Text = InvoiceInfo.LogoPath
        txtLogoFilename.Enabled = state
        Me.btnLogoBrowse.Enabled = state
    End Sub
    Private Sub LoadInvoiceInfo()
        InvoiceInfo = c_invoices.GetInvoiceDetails([Global].CurrentUserID)

        For LoopY As Integer = 1 To InvoiceInfo.PersonalMessage.Count
            PersonalMessage(LoopY).Text = CStr(InvoiceInfo.PersonalMessage.Item(LoopY))
        Next
        ' Setting Checked raises the matching CheckedChanged handler, which calls UseLogo, so the
        ' logo controls are enabled or disabled and filled here too.
        If InvoiceInfo.UseLogoOnInvoice = True Then
            radLogoUseOwnPicture.Checked = True
        Else
            radLogoNoLogo.Checked = True
        End If

    End Sub

    Private Sub sfrmInvoices_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PersonalMessage(1) = Me.txtMessage1
        PersonalMessage(2) = Me.txtMessage2
        PersonalMessage(3) = Me.txtMessage3
        PersonalMessage(4) = Me.txtMessage4
        PersonalMessage(5) = Me.txtMessage5
        PersonalMessage(6) = Me.txtMessage6
        ' Must come after the array is filled, since LoadInvoiceInfo writes through
        ' PersonalMessage.
        LoadInvoiceInfo()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim lngResult As Integer

        ' Any choice other than no logo counts as using one; the path is stored even when the logo
        ' is off.
        InvoiceInfo.UseLogoOnInvoice = Not radLogoNoLogo.Checked
        InvoiceInfo.LogoPath = txtLogoFilename.Text

        ' The list is rebuilt from all six boxes, so empty lines are saved too and the order
        ' follows the boxes.
        InvoiceInfo.PersonalMessage.Clear()
        For LoopY As Integer = 1 To 6
            InvoiceInfo.PersonalMessage.Add(PersonalMessage(LoopY).Text)
        Next

        lngResult = c_invoices.SaveInvoiceDetails(InvoiceInfo)
        If lngResult = 1 Then
            MsgBox("Invoice Details Saved")
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub radLogoNoLogo_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles radLogoNoLogo.CheckedChanged
        ' Both radio handlers read the no-logo button, so either one passes the same state:
        ' choosing own picture gives UseLogo(True).
        UseLogo(Not radLogoNoLogo.Checked)
    End Sub

    Private Sub radLogoUseOwnPicture_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles radLogoUseOwnPicture.CheckedChanged
        UseLogo(Not radLogoNoLogo.Checked)
    End Sub

    Private Sub btnLogoBrowse_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnLogoBrowse.Click

        Dim strFilename As String

        OpenFileDialog1.Title = "Select a picture to use"
        OpenFileDialog1.Filter = "Jpeg Files|*.jpg"
        OpenFileDialog1.Multiselect = False
        ' Cleared first so that an empty name after the dialog closes means it was cancelled; the
        ' dialog's return value is not checked.
        OpenFileDialog1.FileName = ""

        OpenFileDialog1.ShowDialog()

        strFilename = OpenFileDialog1.FileName
        If strFilename = "" Then
            'Cancelled
        Else
            'save
            txtLogoFilename.Text = strFilename
        End If


    End Sub

    Private Sub txtMessage5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessage5.TextChanged

    End Sub

    Private Sub grpInvoicePrinter_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpInvoicePrinter.Enter

    End Sub
End Class
