' Runs a fixed sequence of six setup steps through the eBay API context and a local database, and
' shows each step as a row of a grid with a status text and a progress cell. startChecks drives
' the steps in order; each helper returns a Boolean that becomes "Completed" or "Failed" in its
' row, and an overall bar moves up by 20 per step. startChecks tracks its current row with a
' counter i, so the rows must be added in the same order the counter counts. Checks start from the
' button or, when autostart is set, as soon as the form is shown.
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.VisualBasic
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Util
Imports XPTable.Models
Imports DalriRa.DalriRaWS

Public Class frmProSetup

    ''' <summary>
    ''' Passed to each API helper; the shipping step also reads its Site, so a Nothing context makes
    ''' that step fail through its Catch.
    ''' </summary>
    Public context As ApiContext
    ''' <summary>
    ''' When True, the Shown handler runs the checks without waiting for a click.
    ''' </summary>
    Public autostart As Boolean

    ''' <summary>
    ''' Filled by GetListMostPopularTemplates and handed on by RetrieveMostPopularTemplates.
    ''' </summary>
    Private Templates() As DalriRaWS.TemplateType

    Private Sub InitializeTable()

        ' Columns and styling are set between BeginInit and EndInit so the table takes them in as
        ' one change.
        XPTable.BeginInit()

        'add columns to table
        XPTable.ColumnModel.Columns.Add(New TextColumn("Operation", 200, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Status", 75, True))
        ' Column index 2 holds progress; AddRow and UpdateRow write an integer into its Data, so
        ' the column order title, status, progress must stay.
        XPTable.ColumnModel.Columns.Add(New ProgressBarColumn("Progress", 75, True))


        'set the text font and color
        XPTable.Font = New Font("Arial", 10, FontStyle.Regular)

        'set the table background color
        TableModel1.Table.BackColor = Color.Azure
        'set the alternating row color
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        'set the text color
        TableModel1.Table.ForeColor = Color.Black
        'increase the row height
        TableModel1.RowHeight = 20

        XPTable.EndInit()


        'change the header renderer
        Dim r1 As New XPTable.Renderers.XPHeaderRenderer()
        Dim r2 As New XPTable.Renderers.GradientHeaderRenderer()
        Dim r3 As New XPTable.Renderers.FlatHeaderRenderer()

        ' Of the three renderers created, only the gradient one is assigned.
        XPTable.HeaderRenderer = r2

    End Sub
    Private Sub frmProSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)

        InitializeTable()

    End Sub
    Public Sub startChecks()

        Dim b As Boolean
        Dim i As Integer = 0
        Dim cCS As cGetCategoryFeatures
        ' Clearing restarts row indexes at 0, matching the counter i that UpdateRow uses.
        TableModel1.Rows.Clear()

        TotalProgress.Value = 0
        ' Six steps of 20 each reach exactly 120.
        TotalProgress.Maximum = 120

        ' Both buttons stay disabled during the run; the callers enable them again after the
        ' completion message.
        btnStartChecks.Enabled = False
        btnOK.Enabled = False

        Me.Cursor = Cursors.WaitCursor

        AddRow("Starting", "Updating Categories", 0)
        cCS = New cGetCategoryFeatures
        cCS.Context = context
        b = cCS.getAllCategoryFeaturesItemCondition
        ' VB's And does not short-circuit, so UpdateCategories runs even if the feature fetch
        ' failed; the row shows Failed if either step fails.
        b = UpdateCategories() And b
        UpdateRow(i, IIf(b, "Completed", "Failed"), "Updating Categories", 100)
        TotalProgress.Value = 20
        ' Lets the form repaint and show progress between blocking calls.
        Application.DoEvents()

        i = i + 1
        AddRow("Starting", "Updating Category2CS", 0)
        b = GetCategory2CS()
        UpdateRow(i, IIf(b, "Completed", "Failed"), "Updating Category2CS", 100)
        TotalProgress.Value = 40
        Application.DoEvents()

        ' AttributeCS is attempted only after Category2CS succeeds; otherwise a Failed row is
        ' still added so the row count keeps pace with i.
        If b Then
            i = i + 1
            AddRow("Starting", "Updating AttributeCS", 0)
            b = GetAttributeCS()
            UpdateRow(i, IIf(b, "Completed", "Failed"), "Updating GetAttributeCS", 100)
        Else
            i = i + 1
            AddRow("Failed", "Updating AttributeCS", 100)
        End If
        TotalProgress.Value = 60
        Application.DoEvents()

        i = i + 1
        AddRow("Starting", "Getting Current Categories", 0)
        b = RetrieveCategories()
        UpdateRow(i, IIf(b, "Completed", "Failed"), "Getting Current Categories", 100)
        TotalProgress.Value = 80
        Application.DoEvents()

        i = i + 1
        AddRow("Starting", "Getting Current Templates", 0)
        b = GetAllTemplates()
        UpdateRow(i, IIf(b, "Completed", "Failed"), "Getting Current Templates", 100)
        TotalProgress.Value = 100
        Application.DoEvents()

        i = i + 1
        AddRow("Starting", "Getting Shipping Services", 0)
        b = GetShippingServices()
        UpdateRow(i, IIf(b, "Completed", "Failed"), "Getting Shipping Services", 100)
        TotalProgress.Value = 120
        Application.DoEvents()
        TotalProgress.Value = 120

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnStartChecks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartChecks.Click


        startChecks()

        MsgBox2.MsgBoxA("Completed")

        btnStartChecks.Enabled = True
        btnOK.Enabled = True
    End Sub



    Private Function GetShippingServices() As Boolean

        Dim cGete As cGeteBayDetails
        Dim ok As Boolean = True

        Try
            cGete = New cGeteBayDetails
            cGete.context = context
            ' Any exception becomes False so the remaining steps still run.
            ok = cGete.GeteBayShippingServicesWriteDB(context.Site)
        Catch ex As Exception
            ok = False
        End Try

        Return ok

    End Function

    Private Function RetrieveCategories() As Boolean
        Dim b As Boolean
        Dim max As Integer = 10
        Dim cts As New cTemplates

        b = cts.LoadCategories
        Return b
    End Function

    Private Function RetrieveMostPopularTemplates() As Boolean
        Dim b As Boolean
        Dim max As Integer = 10
        Dim cts As New cTemplates

        b = cts.RetrieveTemplates(Templates)
        Return b
    End Function

    Private Function GetAllTemplates() As Boolean

        Dim b As Boolean
        Dim cts As New cTemplates
        Dim cdb As New cDatabase
        Dim HistoryDate As Date

        ' The row with templateid=0 records the date of the last template download.
        HistoryDate = cdb.GetDBValue("TemplateDownloads", "DownloadDate", "templateid=0")

        If HistoryDate = Nothing Then
            ' With no recorded date, the start goes back ten years from now, so the whole history
            ' is requested.
            HistoryDate = DateAdd(DateInterval.Year, -10, Now())
        End If

        Dim templates() As DalriRaWS.TemplateType = cts.LoadAllTemplates(HistoryDate, True)
        ' Nothing means no templates came back, which counts as success.
        If templates Is Nothing Then

            Return True
        End If

        b = cts.SaveTemplates(templates)

        Return b
    End Function

    Private Function GetListMostPopularTemplates() As Boolean

        Dim max As Integer = 10

        Dim cts As New cTemplates
        ' Asks for at most max (10) popular templates; Nothing is reported as failure.
        Templates = cts.LoadTemplatesPopular(max)
        If Templates Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Function GetAttributeCS() As Boolean

        Dim b As Boolean

        Dim CGAS As New cGetAttributeCS
        CGAS.Context = context
        b = CGAS.GetAttributeCSWriteDB()
        Return b

    End Function

    Private Function GetCategory2CS() As Boolean

        Dim b As Boolean

        Dim cgcs As New cGetCategory2CS
        cgcs.Context = context
        b = cgcs.GetCategory2CSWriteDB()
        Return b

    End Function

    Private Function UpdateCategories() As Boolean

        Dim b As Boolean

        Dim uc As New cUpdateCategories
        uc.Context = context
        b = uc.UpdateCategories
        Return b

    End Function

    Private Sub AddRow(ByVal StatusString As String, ByVal Title As String, ByVal Progress As Integer)


        XPTable.BeginUpdate()

        ' A VB upper bound of 3 gives four elements; index 3 is left unset.
        Dim str(3) As String
        str(0) = Title
        str(1) = StatusString
        str(2) = ""

        'create a row
        Dim r As New Row(str)
        'add the row to the table
        TableModel1.Rows.Add(r)

        ' The new row is the last one, at Count - 1; progress goes into Data rather than Text.
        TableModel1(TableModel1.Rows.Count - 1, 2).Data = Progress

        XPTable.EndUpdate()

        'update the table

        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' RowNum is the zero-based index that startChecks tracks with i.
    ''' </summary>
    Private Sub UpdateRow(ByVal RowNum As Integer, ByVal StatusString As String, ByVal Title As String, ByVal Progress As Integer)

        XPTable.BeginUpdate()

        TableModel1(RowNum, 0).Text = Title
        TableModel1(RowNum, 1).Text = StatusString
        TableModel1(RowNum, 2).Data = Progress

        XPTable.EndUpdate()

        Application.DoEvents()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    ''' <summary>
    ''' Shown fires after Load has built the table, so rows can be added here.
    ''' </summary>
    Private Sub frmProSetup_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        If autostart Then
            startChecks()
            MsgBox2.MsgBoxA("Completed")

            btnStartChecks.Enabled = True
            btnOK.Enabled = True
        End If

    End Sub
End Class
