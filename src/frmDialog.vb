''' <summary>
''' A yes/no dialog whose caller sets its texts, alignment and title color through write-only
''' properties before showing it. Each setter stores the value in a private field and immediately
''' copies it to the matching label or to the form caption. Clicking Yes or No sets DialogResult to
''' that answer and closes the form, so the caller reads the choice from the ShowDialog return
''' value.
''' </summary>
Public Class frmDialog
#Region "Properties"
    Private p_TextLocation As ContentAlignment
    Private p_MainText As String
    Private p_FormTitle As String
    Private p_TitleText As String
    Private p_TitleColor As Color
#End Region
    ''' <summary>
    ''' The property has no declared type, so the value is taken as Object and converted to
    ''' ContentAlignment when it is assigned to the field.
    ''' </summary>
    Public WriteOnly Property TextLocation()
        Set(ByVal value)
            p_TextLocation = value
            lblText.TextAlign = p_TextLocation
        End Set
    End Property
    Public WriteOnly Property MainText()
        Set(ByVal value)
            p_MainText = value
            lblText.Text = p_MainText
        End Set
    End Property
    Public WriteOnly Property TitleText()
        Set(ByVal value)
            p_TitleText = value
            lblTitleText.Text = p_TitleText
        End Set
    End Property
    Public WriteOnly Property TitleColor()
        Set(ByVal value)
            p_TitleColor = value
            lblTitleText.ForeColor = p_TitleColor
        End Set
    End Property
    Public WriteOnly Property FormTitle()
        Set(ByVal value)
            p_FormTitle = value
            Me.Text = p_FormTitle
        End Set
    End Property


    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        ' The result is assigned before Close so the caller receives Yes rather than the default
        ' result.
        Me.DialogResult = DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Me.DialogResult = DialogResult.No
        Me.Close()
    End Sub

    Private Sub frmDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

End Class
