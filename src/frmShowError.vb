''' <summary>
''' Shows the text of an error log file; the caller sets p_ErrorText and p_ErrorFilename before
''' Show.
''' </summary>
Public Class frmShowError

    Public Property p_ErrorText() As String
        Get
            Return txtError.Text
        End Get
        Set(ByVal value As String)
            txtError.Text = value
        End Set
    End Property

    Public Property p_ErrorFilename() As String
        Get
            Return lblFilename.Text
        End Get
        Set(ByVal value As String)
            lblFilename.Text = value
        End Set
    End Property

    Private Sub frmShowError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
