' Runs a fixed sequence of setup downloads for an eBay API context and shows each step's outcome
' in a progress table. Loading the form builds the table and immediately starts the sequence; the
' Start Checks button reruns it. Each step calls a helper that takes the shared context and
' returns a Boolean. AddRow appends a "Starting" row, and UpdateRow then rewrites that same row
' with Completed or Failed. An overall bar advances by 20 after each of the six steps.
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Util
Imports eBay.Service.Call
Imports System.Data.SqlClient

Public Class frmInitialSetup
    ''' <summary>
    ''' Must be assigned before the form loads, because Load starts the checks and each helper is
    ''' given this context.
    ''' </summary>
    Public context As ApiContext
    ''' <summary>
    ''' Filled by GetListMostPopularTemplates and read by RetrieveMostPopularTemplates, so the first
    ''' must run before the second.
    ''' </summary>
    Dim Templates As DalriRaWS.TemplateType()

    Private Sub InitializeTable()
        XPTable.BeginInit()
        ' Column order matters: AddRow and UpdateRow address cells by index, with 0 for the
        ' operation, 1 for the status and 2 for the progress bar.
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Operation", 500, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Status", 100, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ProgressBarColumn("Progress", 100, True))
        XPTable.Font = New Font("Arial", 12, FontStyle.Regular)

        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        TableModel1.RowHeight = 20

        XPTable.EndInit()

        Dim headerRendererXP As New XPTable.Renderers.XPHeaderRenderer()
        Dim headerRendererGradient As New XPTable.Renderers.GradientHeaderRenderer()
        Dim headerRendererFlat As New XPTable.Renderers.FlatHeaderRenderer()

        XPTable.HeaderRenderer = headerRendererGradient

        ' The checks start as soon as the table is ready, without waiting for the user.
        startChecks()
    End Sub

    Private Sub frmInitialSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)

        InitializeTable()
    End Sub


    Private Sub btnStartChecks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartChecks.Click
        startChecks()
    End Sub

    Private Sub startChecks()
        resetCategoriesRequired = False

        ' Clearing the rows lets rowIndex restart at 0 and stay equal to the index of the row most
        ' recently added.
        TableModel1.Rows.Clear()

        TotalProgress.Value = 0
        ' Six steps of 20 each fill 120. For example, after the Category2CS step the bar reads 40
        ' of 120.
        TotalProgress.Maximum = 120

        ' Both buttons stay disabled while the steps run, so the sequence cannot be restarted or
        ' the form closed partway through.
        btnStartChecks.Enabled = False
        btnOK.Enabled = False

        Me.Cursor = Cursors.WaitCursor

        Dim status As Boolean
        Dim rowIndex As Integer

        rowIndex = 0

        'Update Categories - 20
        AddRow("Starting", "Updating Categories", 0)
        Dim GCF As New cGetCategoryFeatures
        GCF.Context = Me.context
        status = GCF.getAllCategoryFeaturesItemCondition()

        ' UpdateCategories sits left of AndAlso, so it runs even if the category-feature download
        ' failed. The row reports Completed only when both succeed.
        status = UpdateCategories() AndAlso status
        UpdateRow(rowIndex, IIf(status = True, "Completed", "Failed"), "Updating Categories", 100)
        TotalProgress.Value = 20
        System.Windows.Forms.Application.DoEvents()

        rowIndex = rowIndex + 1
        AddRow("Starting", "Updating Category2CS", 0)
        status = GetCategory2CS()
        UpdateRow(rowIndex, IIf(status = True, "Completed", "Failed"), "Updating Category2CS", 100)
        TotalProgress.Value = 40
        System.Windows.Forms.Application.DoEvents()

        ' AttributeCS is attempted only if Category2CS succeeded. Otherwise a Failed row is added
        ' at full progress without calling it.
        If status = True Then
            rowIndex = rowIndex + 1
            AddRow("Starting", "Updating AttributeCS", 0)
            status = GetAttributeCS()
            UpdateRow(rowIndex, IIf(status = True, "Completed", "Failed"), "Updating GetAttributeCS", 100)
        Else
            rowIndex = rowIndex + 1
            AddRow("Failed", "Updating AttributeCS", 100)
        End If
        TotalProgress.Value = 60
        System.Windows.Forms.Application.DoEvents()

        ' The remaining steps run whatever the earlier results were, and each one overwrites
        ' status.
        rowIndex = rowIndex + 1
        AddRow("Starting", "Getting Current Categories", 0)
        status = RetrieveCategories()
        UpdateRow(rowIndex, IIf(status = True, "Completed", "Failed"), "Getting Current Categories", 100)
        TotalProgress.Value = 80
        System.Windows.Forms.Application.DoEvents()

        rowIndex = rowIndex + 1
        AddRow("Starting", "Getting Current Templates", 0)
        status = GetAllTemplates()
        UpdateRow(rowIndex, IIf(status = True, "Completed", "Failed"), "Getting Current Templates", 100)
        TotalProgress.Value = 100
        System.Windows.Forms.Application.DoEvents()

        rowIndex = rowIndex + 1
        AddRow("Starting", "Getting Shipping Services", 0)
        status = GetShippingServices()
        UpdateRow(rowIndex, IIf(status = True, "Completed", "Failed"), "Getting Shipping Services", 100)
        TotalProgress.Value = 120
        System.Windows.Forms.Application.DoEvents()
        TotalProgress.Value = 120

        Me.Cursor = Cursors.Default

        MsgBox2.MsgBoxA("Completed")

        btnStartChecks.Enabled = True
        btnOK.Enabled = True
    End Sub

    Private Function GetShippingServices() As Boolean
        Dim status As Boolean = True

        Try
            Dim geteBayDetails As New cGeteBayDetails
            geteBayDetails.context = Me.context

            ' Any exception here becomes a failed step instead of leaving the routine.
            status = geteBayDetails.GeteBayShippingServicesWriteDB(Me.context.Site)
        Catch ex As Exception
            status = False
        End Try

        Return status
    End Function

    Private Function RetrieveCategories() As Boolean
        Dim status As Boolean
        Dim NumOfDays As Integer = 10

        ' This local variable hides the form's Templates field of the same name.
        Dim Templates As New cTemplates()
        status = Templates.LoadCategories()

        Return status
    End Function

    Private Function RetrieveMostPopularTemplates() As Boolean
        Dim status As Boolean
        Dim NumOfDays As Integer = 10

        Dim Templates As New cTemplates()
        status = Templates.RetrieveTemplates(Me.Templates)

        Return status
    End Function

    Private Function GetAllTemplates() As Boolean
        Dim status As Boolean

        Dim Templates As New cTemplates()

        Dim templatesDB As New cDatabase()
        ' The last download date is read from the row where templateid is 0.
        Dim LastUpdate As Date = templatesDB.GetDBValue("TemplateDownloads", "DownloadDate", "templateid=0")

        ' An unset value compares equal to the default Date, midnight of year 1. It is then
        ' replaced with a date ten years before now, so the load covers a long period.
        If LastUpdate = #12:00:00 AM# Then 'date is not set on the db so make it very old
            LastUpdate = DateAdd(DateInterval.Year, -10, Now)
        End If

        Dim NewTemplates As DalriRaWS.TemplateType() = Templates.LoadAllTemplates(LastUpdate, True)

        ' A Nothing result means no templates came back. That counts as success, and nothing is
        ' saved.
        If NewTemplates Is Nothing Then
            Return True
        Else

            status = Templates.SaveTemplates(NewTemplates)
            Return status

        End If
    End Function


    Private Function GetListMostPopularTemplates() As Boolean
        Dim NumOfDays As Integer = 10

        Dim Templates As New cTemplates()
        ' Stores the result in the form field for later use by RetrieveMostPopularTemplates. A
        ' Nothing result is reported as failure.
        Me.Templates = Templates.LoadTemplatesPopular(NumOfDays)

        If Me.Templates Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Function GetAttributeCS() As Boolean
        Dim status As Boolean
        Dim attributeCS As New cGetAttributeCS
        attributeCS.Context = Me.context
        status = attributeCS.GetAttributeCSWriteDB()

        Return status
    End Function

    Private Function GetCategory2CS() As Boolean
        Dim status As Boolean
        Dim category2CS As New cGetCategory2CS
        category2CS.Context = Me.context
        status = category2CS.GetCategory2CSWriteDB()

        Return status
    End Function

    Private Function UpdateCategories() As Boolean
        Dim status As Boolean
        Dim categoryUpdater As New cUpdateCategories
        categoryUpdater.Context = Me.context
        status = categoryUpdater.UpdateCategories()

        Return status
    End Function

    Private Sub AddRow(ByVal StatusString As String, ByVal Title As String, ByVal Progress As Integer)

        ' A bound of 3 gives four elements, and only the first three are set. Element 2 is left
        ' blank because the progress cell is driven through Data.
        Dim text(3) As String
        Dim row As XPTable.Models.Row
        XPTable.BeginUpdate()


        text(0) = Title
        text(1) = StatusString
        text(2) = ""

        row = New XPTable.Models.Row(text)
        TableModel1.Rows.Add(row)
        ' The row was just appended, so Count - 1 is its index. Integer Data in the
        ' ProgressBarColumn sets the bar, with 100 as the full value used by callers.
        TableModel1(TableModel1.Rows.Count - 1, 2).Data = Progress

        XPTable.EndUpdate()
        ' All steps run on the UI thread, so DoEvents lets the table repaint before the next
        ' blocking call.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub UpdateRow(ByVal RowNum As Integer, ByVal StatusString As String, ByVal Title As String, ByVal Progress As Integer)
        XPTable.BeginUpdate()

        ' RowNum must be a row that AddRow has already added. The title is rewritten too, which
        ' lets a step label differ from its starting text.
        TableModel1(RowNum, 0).Text = Title
        TableModel1(RowNum, 1).Text = StatusString
        TableModel1(RowNum, 2).Data = Progress

        XPTable.EndUpdate()
        System.Windows.Forms.Application.DoEvents()
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
