' Shows a breakdown of listing fees in a table and lets the user accept or cancel, or just close
' when only viewing. The caller sets FeeCollection and p_ViewOnly before the form loads, because
' the Load handler reads both. Load builds the table columns, then adds one row per positive fee.
' The "ListingFee" entry goes to the total box instead of the table.
Imports eBay.Service.Core.Soap
Imports XPTable.Models
Imports XPTable.Events
Imports eBay.Service.Util

Public Class frmFees

#Region "Public Members"
    ''' <summary>
    ''' Load loops over this collection, so it must be assigned before the form is shown.
    ''' </summary>
    Public FeeCollection As FeeTypeCollection
#End Region

#Region "Private Members"
    Private m_ViewOnly As Boolean = False
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Read only during Load, so set it before showing the form; True shows just Close, False shows
    ''' Accept and Cancel.
    ''' </summary>
    Public WriteOnly Property p_ViewOnly() As Boolean
        Set(ByVal Value As Boolean)
            m_ViewOnly = Value
        End Set
    End Property
#Region "Public Methods"
    Public Sub setMessage(ByVal msgString As String)
        htmlMessage.ToolbarVisible = False
        ' An empty message is replaced by a fixed notice.
        If msgString = "" Then
            htmlMessage.InnerHtml = "There are no error messages associated with this listing"
        Else
            htmlMessage.InnerHtml = msgString
        End If
    End Sub

#End Region
#Region "Private Methods"
    Private Sub InitializeTable()
        XPTable.BeginUpdate()

        XPTable.ColumnModel.Columns.Add(New TextColumn("Fee Type", 150, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Amount", 60, True))
        XPTable.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        TableModel1.RowHeight = 20

        XPTable.EndUpdate()

        Dim XPrenderer As New XPTable.Renderers.XPHeaderRenderer
        Dim GradientRenderer As New XPTable.Renderers.GradientHeaderRenderer
        Dim FlatRenderer As New XPTable.Renderers.FlatHeaderRenderer

        ' The gradient style is the one applied to the column header.
        XPTable.HeaderRenderer = GradientRenderer

    End Sub
#End Region

    Private Sub frmFees_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        btnClose.Visible = m_ViewOnly
        btnAccept.Visible = Not m_ViewOnly
        btnCancel.Visible = Not m_ViewOnly

        InitializeTable()
        ' Row buffer: slot 0 is the fee name and slot 1 the formatted amount.
        Dim Cost(2) As String
        XPTable.BeginUpdate()

        For Each Fee As FeeType In FeeCollection
            ' Fees of zero or less are skipped entirely.
            If Fee.Fee.Value > 0 Then
                If Fee.Name = "ListingFee" Then
                    ' If several entries carry this name, the last one processed sets the text; a
                    ' value of 3.456 shows as the currency code followed by "3.46".
                    txtTotalFee.Text = mSiteInfo.CurrencyCodeString & Format(Round(Fee.Fee.Value, 2), "0.00")
                Else
                    Cost(0) = Fee.Name
                    Cost(1) = mSiteInfo.CurrencyCodeString & Format(Round(Fee.Fee.Value, 2), "0.00")

                    Dim row As New XPTable.Models.Row(Cost)
                    TableModel1.Rows.Add(row)

                End If

            End If

        Next
        XPTable.EndUpdate()

    End Sub

    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        ' Lets a ShowDialog caller tell acceptance apart from cancelling.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
