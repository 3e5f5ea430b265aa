''' <summary>
''' One colour setting of the theme screen: a button captioned p_ButtonText and a swatch showing
''' p_Color. The button opens the colour dialog; a colour chosen there is shown and reported with
''' the caption through Button_Clicked.
''' </summary>
Public Class ctlColorConfig

    Public Event Button_Clicked(ByVal btnText As String, ByVal btnColor As System.Drawing.Color)

    Public Property p_ButtonText() As String
        Get
            Return btnColor.Text
        End Get
        Set(ByVal value As String)
            btnColor.Text = value
        End Set
    End Property

    Public Property p_Color() As System.Drawing.Color
        Get
            Return lblSwatch.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            lblSwatch.BackColor = value
        End Set
    End Property

    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor.Click
        Dim cd As New ColorDialog
        cd.Color = p_Color
        If cd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            p_Color = cd.Color
            RaiseEvent Button_Clicked(p_ButtonText, p_Color)
        End If
        cd.Dispose()
    End Sub

End Class
