''' <summary>
''' Lets the user choose theme colours and whether themes are used, saving each choice to
''' application settings and reskinning this form at once. On load the checkbox mirrors the saved
''' flag, the form is skinned, then Initialize labels seven colour controls, seeds each with its
''' saved colour and routes all their Button_Clicked events to one handler. That handler picks the
''' setting to change by the button text, so the texts set in Initialize must match the strings it
''' tests exactly.
''' </summary>
Public Class frmThemes


    ''' <summary>
    ''' Text that matches none of the strings changes no setting, yet settings are still saved and
    ''' the form reskinned. For example, "Label Text" with red stores red in FormLabelTextColor.
    ''' </summary>
    Private Sub Btn_Clicked(ByVal btnText As String, ByVal btnColor As System.Drawing.Color)
        If btnText = "Groupbox Background" Then My.Settings.FormGroupBoxBackgroundColor = btnColor
        If btnText = "Form Background" Then My.Settings.FormBackColor = btnColor
        If btnText = "Panel Background" Then My.Settings.FormPanelBackColor = btnColor

        If btnText = "Groupbox Text" Then My.Settings.FormGroupBoxTextColor = btnColor
        If btnText = "Button Text" Then My.Settings.FormButtonTextColor = btnColor
        If btnText = "Label Text" Then My.Settings.FormLabelTextColor = btnColor
        If btnText = "Other Text" Then My.Settings.FormFontColor = btnColor

        My.Settings.Save()

        cSkinForm.SkinForm(Me)
    End Sub

    Private Sub Initialize()

        ' This text is the key Btn_Clicked matches on; changing it here alone would make this
        ' control's clicks update nothing.
        cgGroupBoxBackgroundColor.p_ButtonText = "Groupbox Background"
        cgGroupBoxBackgroundColor.p_Color = My.Settings.FormGroupBoxBackgroundColor
        AddHandler cgGroupBoxBackgroundColor.Button_Clicked, AddressOf Btn_Clicked

        cgGroupBoxText.p_ButtonText = "Groupbox Text"
        cgGroupBoxText.p_Color = My.Settings.FormGroupBoxTextColor
        AddHandler cgGroupBoxText.Button_Clicked, AddressOf Btn_Clicked

        cgButtonText.p_ButtonText = "Button Text"
        cgButtonText.p_Color = My.Settings.FormButtonTextColor
        AddHandler cgButtonText.Button_Clicked, AddressOf Btn_Clicked

        cgFormBackgroundColor.p_ButtonText = "Form Background"
        cgFormBackgroundColor.p_Color = My.Settings.FormBackColor
        AddHandler cgFormBackgroundColor.Button_Clicked, AddressOf Btn_Clicked

        cgPanelBackgroundColor.p_ButtonText = "Panel Background"
        cgPanelBackgroundColor.p_Color = My.Settings.FormPanelBackColor
        AddHandler cgPanelBackgroundColor.Button_Clicked, AddressOf Btn_Clicked

        cgLabelTextColor.p_ButtonText = "Label Text"
        cgLabelTextColor.p_Color = My.Settings.FormLabelTextColor
        AddHandler cgLabelTextColor.Button_Clicked, AddressOf Btn_Clicked

        cgOtherTextColor.p_ButtonText = "Other Text"
        cgOtherTextColor.p_Color = My.Settings.FormFontColor
        AddHandler cgOtherTextColor.Button_Clicked, AddressOf Btn_Clicked

    End Sub

    Private Sub frmColorConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkUseColorThemes.Checked = My.Settings.UseThemes
        cSkinForm.SkinForm(Me)
        Initialize()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub chkUseColorThemes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseColorThemes.CheckedChanged

    End Sub

    ''' <summary>
    ''' Handled on Click, not CheckedChanged, so setting Checked from settings during Load does not
    ''' write the value back.
    ''' </summary>
    Private Sub chkUseColorThemes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseColorThemes.Click
        My.Settings.UseThemes = chkUseColorThemes.Checked
        ' Kept in step with the saved setting for code that reads the global flag instead.
        DalriRa.Global.UseThemes = chkUseColorThemes.Checked
        My.Settings.Save()

        cSkinForm.SkinForm(Me)
    End Sub
End Class
