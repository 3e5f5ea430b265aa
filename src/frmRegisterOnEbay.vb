''' <summary>
''' Lets the user pick an eBay site, opens a matching affiliate sign-up page in the browser, and
''' then accepts a new eBay user name. Loading fills the site list from the SiteCodeType enum, and
''' the site choice controls the select button. Clicking select asks a web service for sign-up
''' links, launches one, and only then enables the user-name group. Confirming stores the name and
''' site id in the public fields for the caller to read after the dialog closes.
''' </summary>
Public Class frmRegisterOnEbay
    ''' <summary>
    ''' Stays -1 unless the user confirms a name, so callers can treat -1 as no site chosen.
    ''' </summary>
    Public p_SiteId As Integer = -1
    Public p_eBayUserName As String = ""
    Private Sub frmRegisterOnEbay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim aSiteCodes() As String
        Dim aSiteCode As String

        aSiteCodes = [Enum].GetNames(GetType(eBay.Service.Core.Soap.SiteCodeType))
        cboSites.Items.Clear()
        ' The placeholder carries -1, and any negative item data disables the select button.
        cboSites.Items.Add(New ComboListBox("Please Select Country", -1))
        For Each aSiteCode In aSiteCodes
            If Not aSiteCode = "CustomCode" And Not aSiteCode = "eBayMotors" Then
                ' Each item keeps the enum's numeric value, which is later matched against the
                ' service's SiteCode and returned as p_SiteId.
                cboSites.Items.Add(New ComboListBox(aSiteCode, CInt([Enum].Parse(GetType(eBay.Service.Core.Soap.SiteCodeType), aSiteCode))))
            End If
        Next
        cboSites.SelectedIndex = 0
    End Sub

    Private Sub cboSites_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSites.SelectedIndexChanged
        ' Changing the site locks the user-name group again, so a name is only entered after
        ' select has run for the current site.
        grpNewUser.Enabled = False
        If cboSites.SelectedItem.itemdata < 0 Then
            btnSelect.Enabled = False
        Else
            btnSelect.Enabled = True
        End If
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim aAffiliateLinks() As DalriRa.DalriRaWS.AffiliateType
        Dim lSuccess As Boolean = True
        Try
            Dim aWS As New DalriRa.DalriRaWS.Service1
            aWS.Timeout = 10000
            aAffiliateLinks = aWS.GetAffiliateLinks
        Catch ex As Exception
            ' On any service error or timeout the link list stays unset, and the lookup branch
            ' below is skipped.
            lSuccess = False
        End Try

        Dim aSiteId As Integer = cboSites.SelectedItem.itemdata
        Dim sAffilateLink As String = ""


        Select Case lSuccess
            Case True
                ' The first entry whose SiteCode equals the selected site wins; with no match, the
                ' first entry in the list is used.
                For i As Integer = 0 To UBound(aAffiliateLinks)
                    If aAffiliateLinks(i).SiteCode = aSiteId Then
                        sAffilateLink = aAffiliateLinks(i).AffiliateSignupLink
                        Exit For
                    End If
                Next
                If sAffilateLink = "" AndAlso aAffiliateLinks.Length > 0 Then
                    sAffilateLink = aAffiliateLinks(0).AffiliateSignupLink
                End If
            Case Else

                Select Case CType(aSiteId, eBay.Service.Core.Soap.SiteCodeType)
                    Case eBay.Service.Core.Soap.SiteCodeType.Australia

                End Select

        End Select

        If Not sAffilateLink = "" Then
            Dim aLinkUri As Uri = Nothing
            ' Only absolute http or https addresses are launched, so other schemes or relative
            ' strings never reach the process start.
            If Uri.TryCreate(sAffilateLink, UriKind.Absolute, aLinkUri) AndAlso _
               (aLinkUri.Scheme = Uri.UriSchemeHttp OrElse aLinkUri.Scheme = Uri.UriSchemeHttps) Then
                Try
                    Dim p As New Process
                    p.StartInfo.FileName = aLinkUri.AbsoluteUri
                    p.Start()
                    p.Dispose()
                Catch ex As Exception

                End Try
            End If
        End If


        ' Runs even when no link was found or the launch failed, so the user can still enter a
        ' name.
        grpNewUser.Enabled = True
    End Sub

    Private Sub btnUseThisUsername_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseThisUsername.Click
        If txtUserName.Text = "" Then
            MsgBox("Please enter your new eBay User Name")
            txtUserName.Focus()
            Exit Sub
        End If
        ' Setting OK before closing makes ShowDialog return OK; the fields below are then read by
        ' the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        p_eBayUserName = txtUserName.Text
        p_SiteId = cboSites.SelectedItem.itemdata
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Setting DialogResult closes the modal form and leaves p_eBayUserName and p_SiteId at
        ' their defaults.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
