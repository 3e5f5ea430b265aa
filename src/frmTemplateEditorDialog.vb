''' <summary>
''' Asks the name of a new template. The template editor saves every new template in the
''' "My Templates" category, which is shown here.
''' </summary>
Public Class frmTemplateEditorDialog
    Public templateName As String = ""

    Private Sub frmTemplateEditorDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
    End Sub

    ''' <summary>
    ''' The name becomes the thumbnail's file name, so an empty name is not accepted.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Trim(txtTemplateName.Text) = "" Then
            MsgBox2.MsgBoxA("Please enter a name for the template")
            txtTemplateName.Focus()
            Exit Sub
        End If
        templateName = Trim(txtTemplateName.Text)
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub
End Class
