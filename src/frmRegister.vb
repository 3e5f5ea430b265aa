''' <summary>
''' Runs a first-run registration dialog that reports its outcome through DialogResult: OK after a
''' completed registration, No when the user declines or cancels eBay sign-up. A one-second timer,
''' started on load, asks whether the user already has an eBay account and may fill the account name
''' and SiteId from frmRegisterOnEbay. Choosing a location loads the matching EULA and enables the
''' accept and decline choices. Accepting unlocks the text fields, and OK validates them before
''' SaveResults sends them to the web service and records them through cDatabase.
''' </summary>
Public Class frmRegister
    Dim EULAVersion As String = ""
    Public SiteId As Integer = -1
    Public eBayUserName As String = ""

	Private Sub radAccept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radAccept.CheckedChanged
		' The three input fields follow the accept choice, so they are editable only while it is
		' checked.
		Me.txtName.Enabled = Me.radAccept.Checked
		Me.txtEmailAddress.Enabled = Me.radAccept.Checked
		Me.txteBayAccount.Enabled = Me.radAccept.Checked
	End Sub
	Private Sub SaveResults()
		Dim oDatabaseClass As New cDatabase, oResults As cDatabase.ResultType
		Dim bSuccess As Boolean = False

		Dim wsInitial As New DalriRa.DalriRaWS.Service1
		Dim iRetries As Integer = 0

		' An exception leads to another attempt, up to five in all; after that, or after any call
		' that returns, the loop ends.
		Do
			wsInitial.Timeout = 20000

			Try
				' If RegUser was successful it returns true, it also logs the user in the online DB
				bSuccess = wsInitial.RegUser(Me.txteBayAccount.Text, Me.SiteId, Me.txtName.Text, Me.txtEmailAddress.Text, Me.EULAVersion)

			Catch ex As Exception
				iRetries += 1
				If iRetries < 5 Then Continue Do
			End Try

			Exit Do
		Loop

		' Alwasy add the eBay, local Mysql your saying yes on the first run screen and store the EULA Accepted
		oDatabaseClass.UpdateInit()
		oDatabaseClass.UpdateAdd("FullName", Me.txtName.Text)
		oDatabaseClass.UpdateAdd("emailaddress", txtEmailAddress.Text)
		oDatabaseClass.UpdateAdd("ebayusername", Me.txteBayAccount.Text)
		oDatabaseClass.UpdateAdd("LogTime", Now.ToString())
		oDatabaseClass.UpdateAdd("EULAVersion", Me.EULAVersion)
		oResults = oDatabaseClass.CreateWrite("EULA", "")

		' Callers read the account name from this public field after the dialog closes.
		Me.eBayUserName = txteBayAccount.Text

	End Sub

	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
		' The fields are checked in order (eBay account, email, name), and the first empty one
		' gets focus. With neither choice checked, OK does nothing.
		If Me.radAccept.Checked = True Then
			If Me.txteBayAccount.Text = "" Then
				MsgBox("Please enter eBay User Name")
				Me.txteBayAccount.Focus()
				Exit Sub
			End If
			If Me.txtEmailAddress.Text = "" Then
				MsgBox("Please enter eMail address")
				Me.txtEmailAddress.Focus()
				Exit Sub
			End If
			If Me.txtName.Text = "" Then
				MsgBox("Please enter your name")
				Me.txtName.Focus()
				Exit Sub
			End If
			SaveResults()

			DialogResult = DialogResult.OK
			Close()
		End If

		If Me.radDecline.Checked = True Then
			DialogResult = DialogResult.No
			Close()
		End If
	End Sub
	Private Sub radPlace_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radUK.CheckedChanged, radRestofWorld.CheckedChanged
		If Me.radUK.Checked = True Or Me.radRestofWorld.Checked = True Then
			Me.radAccept.Enabled = True
			Me.radDecline.Enabled = True
			Me.rtbEULA.Enabled = True

			' Load EULA based on Location
			If Me.radUK.Checked = True Then
				' Any location other than the UK gets the US EULA, and EULAVersion records which
				' text was shown.
				Me.rtbEULA.LoadFile(Application.StartupPath & "/EULA/EULA-UK.rtf")
				Me.EULAVersion = "UK"
			Else
				Me.rtbEULA.LoadFile(Application.StartupPath & "/EULA/EULA-US.rtf")
				Me.EULAVersion = "US"
			End If
		End If
	End Sub

	Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Timer1.Interval = 1000
		Me.Timer1.Enabled = True
	End Sub

	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		Dim iInput As Windows.Forms.DialogResult
		Dim ebayuserform As frmRegisterOnEbay

		' Pops up a msg box asking are your an existing eBay User, if no launch the eBay registration form
		Me.Timer1.Enabled = False
		' The Yes and No values of MsgBoxResult and DialogResult are equal, so the cast keeps the
		' answer.
		iInput = CType(MsgBox("Are you already an eBay user", MsgBoxStyle.YesNo), Windows.Forms.DialogResult)

		' Create a new instance of our form.
		If iInput = Windows.Forms.DialogResult.No Then
			ebayuserform = New frmRegisterOnEbay
			ebayuserform.ShowDialog()
			If ebayuserform.DialogResult = Windows.Forms.DialogResult.Cancel Then
				Me.DialogResult = System.Windows.Forms.DialogResult.No
				ebayuserform.Dispose()
				Me.Close()
			Else
				Me.txteBayAccount.Text = ebayuserform.p_eBayUserName
				Me.SiteId = ebayuserform.p_SiteId
				ebayuserform.Dispose()
			End If
		End If

		' Checking this radio raises radPlace_CheckedChanged, which loads the US EULA and enables
		' acceptance.
		Me.radRestofWorld.Checked = True

	End Sub
End Class
