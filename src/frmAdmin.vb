' Admin form that runs maintenance tasks against eBay and the local database and opens the other
' setup and admin windows. The ApiContext in context is handed to the category, item-specifics,
' preferences and setup code. The template download reads its start date from the
' TemplateDownloads table before fetching. The item-specifics update reuses one progress form
' across retries.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk
Imports System.ComponentModel

Public Class frmAdmin

    ''' <summary>
    ''' Passed on as is to the helpers and child forms below, so whatever is assigned here is what
    ''' they receive.
    ''' </summary>
    Public context As ApiContext   'this is set where the form is instantiated

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Created with the form and reused on every retry of the item-specifics update. Each pass
    ''' shows it with ShowThreadForm and closes it with CloseProgress.
    ''' </summary>
    Private f_prog As New frmProgress
    Private Sub frmAdmin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
    End Sub

    Private Sub btnUpdateCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lCat As New cUpdateCategories()
        lCat.Context = context
        lCat.UpdateCategories()
        MsgBox2.MsgBoxA("Completed")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmPreferences.ShowDialog()
        ' Disposing the default instance means the next reference to frmPreferences builds a new
        ' one.
        frmPreferences.Dispose()
    End Sub

    Private Sub btnListingSpecifics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each pass runs both downloads again as a pair. The loop ends only when the update
        ' succeeds or the user answers No.
        Do  'until got to run both updates
            f_prog.MainText = "Communicating with eBay" & vbLf & vbLf & "Getting Item Specifics"
            f_prog.TitleText = "Updating Item Specifics"
            f_prog.TopMost = True
            ShowThreadForm(f_prog)

            Dim lGetCategory2CS As New cGetCategory2CS
            lGetCategory2CS.Context = context
            lGetCategory2CS.GetCategory2CSWriteDB()

            Dim lGetAttributeCS As New cGetAttributeCS
            lGetAttributeCS.Context = context
            ' This result alone decides the success message or the retry prompt below.
            Dim res As Boolean = lGetAttributeCS.GetAttributeCSWriteDB()
            ' f_prog was made TopMost, so it is closed before either message box appears.
            f_prog.CloseProgress()

            If res = True Then
                MsgBox2.MsgBoxA("All updates successfull")
                Exit Do
            Else
                ' Answering Yes goes back to the top of the loop, reopens the progress form and
                ' repeats both steps.
                Dim rtn As DialogResult = MsgBox2.MsgBoxA("Update not successful. Try Again?", MessageBoxButtons.YesNo, "Problem Connecting to eBay")
                If rtn = Windows.Forms.DialogResult.No Then
                    Exit Do
                End If
            End If
        Loop
    End Sub


    Private Sub btnAlertsAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlertsAdmin.Click
        ' Shown modeless, so this form stays usable while the alerts window is open.
        Dim a As New frmAlertsAdmin
        a.Show()
    End Sub

    Private Sub btnTemplates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lfrmTemplates As New frmTemplatesAdmin
        lfrmTemplates.Show()
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreferences.Click
        ' The context is set on the default instance each time because the previous instance was
        ' disposed after its dialog closed.
        frmPreferences.Context = context
        frmPreferences.ShowDialog()
        frmPreferences.Dispose()
    End Sub

    Private Sub btnInitialSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInitialSetup.Click
        Dim a As New frmInitialSetup
        a.context = context
        a.ShowDialog()
        a.Dispose()
    End Sub

    Private Sub btnUpdateTemplates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateTemplates.Click
        'get them from the server or local database
        Dim ltemplates As New cTemplates
        Dim res As Boolean = ltemplates.LoadCategories()
        res = cTemplates.getCurrentGalleryView()

        Dim lDB As New cDatabase
        ' The row with templateid=0 supplies the date that is passed to LoadAllTemplates.
        Dim lDate As Date = lDB.GetDBValue("TemplateDownloads", "DownloadDate", "templateid=0")
        ' When no date is recorded, the value equals Date's default, and ten years before now is
        ' used instead.
        If lDate = Nothing Then
            lDate = DateAdd(DateInterval.Year, -10, Now)
        End If

        Dim lTemplateType() As DalriRaWS.TemplateType = ltemplates.LoadAllTemplates(lDate, True)   'True is download just Thumb
        ' A Nothing array is read as no new templates, and the method ends without saving.
        If lTemplateType Is Nothing Then
            MsgBox2.MsgBoxA("No new templates to download")
            Exit Sub
        End If

        res = ltemplates.SaveTemplates(lTemplateType)

        ' Only success is reported. A False from SaveTemplates shows no message.
        If res = True Then
            MsgBox2.MsgBoxA("Download of Templates Completed")
        End If
    End Sub

    Private Sub lblLogAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLogAlert.Click

    End Sub

    Private Sub btnLogAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogAlert.Click
        ' The log sits in the application's base directory under a fixed name. The path is passed
        ' to frmShowError along with the text.
        Dim lFile As String = AppDomain.CurrentDomain.BaseDirectory & "DefaultDomain.UnhandledExceptionLog.txt"
        Dim errtext As String = ReadFile(lFile)
        Dim a As New frmShowError
        a.p_ErrorText = errtext
        a.p_ErrorFilename = lFile
        a.Show()

    End Sub

    Private Sub lblTemplates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTemplates.Click

    End Sub
End Class
