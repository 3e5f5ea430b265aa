' Shows a seller's recent items and the feedback comments they received in two XPTable grids. On
' load the form sets gradient headers, builds the columns, shows itself and starts a one-second
' timer. The first tick turns the timer off and calls FillTables, so the form is on screen before
' the lookup runs. FillTables sends the UserID set by the caller to ValidateUser.GetFeedbackInfo,
' adds one row per item and per comment, and places an icon matching the feedback type. With an
' empty UserID the tables stay empty.
Imports XPTable.Models
Imports XPTable.Editors
Imports XPTable.Renderers
Imports Microsoft.VisualBasic

Public Class frmValidateSeller
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Private m_userid As String
    ''' <summary>
    ''' The property is untyped, so it takes and returns Object, stored in a String field.
    ''' </summary>
    Public Property UserID()
        Get
            Return m_userid
        End Get
        Set(ByVal value)
            m_userid = value
        End Set
    End Property

#Region " Intialize the Table "

    ''' <summary>
    ''' The fourth column of each grid, index 3, is an image column; FillTables puts the feedback
    ''' icons there by that index.
    ''' </summary>
    Private Sub InitializeTable()
        XPFdbk.BeginInit()
        XPFdbk.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemID", 50, False))
        XPFdbk.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Comment", 250, True))
        XPFdbk.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Role", 75, True))
        XPFdbk.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Fdbk", 75, True))
        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        XPFdbk.EndInit()

        XPSold.BeginInit()
        XPSold.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemID", 50, False))
        XPSold.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 250, True))
        XPSold.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Days Old", 75, True))
        XPSold.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Fdbk", 75, True))
        TableModel2.Table.BackColor = Color.Azure
        TableModel2.Table.AlternatingRowColor = Color.LightCyan
        TableModel2.Table.ForeColor = Color.Black
        XPSold.EndInit()
    End Sub

#End Region

    Private Sub frmValidateSeller_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim XPRenderer As XPHeaderRenderer = New XPHeaderRenderer
        Dim GradRenderer As XPTable.Renderers.GradientHeaderRenderer = New GradientHeaderRenderer
        XPSold.HeaderRenderer = GradRenderer
        XPFdbk.HeaderRenderer = GradRenderer
        Call Me.InitializeTable()
        ' The form is shown before the timer starts, so it is visible while the slower lookup
        ' runs.
        Me.Show()
        Timer1.Interval = 1000
        Timer1.Enabled = True
    End Sub

#Region " Functions to Fill the Tables "

    Private Sub FillTables()
        ' An empty UserID skips the lookup entirely.
        If m_userid = "" Then Exit Sub
        Dim vu As New ValidateUser
        vu.Context = Me.Context
        Dim SellerValidate As ValidateUser.ValidationType = vu.GetFeedbackInfo(m_userid)
        TableModel2.Rows.Clear()
        Dim Idx As Integer
        Dim imgPathnFile As String

        'Fill the Sold
        Dim data(5) As String
        For Idx = 0 To UBound(SellerValidate.ItemDetails)
            XPSold.BeginUpdate()
            data(0) = SellerValidate.ItemDetails(Idx).itemid
            data(1) = SellerValidate.ItemDetails(Idx).itemtitle
            ' Days since the item started, padded to two digits, e.g. a start 3 days ago gives
            ' "03"; padding lets the text sort by this column order "03" before "10".
            data(2) = Format(DateDiff(DateInterval.Day, SellerValidate.ItemDetails(Idx).starttime, Now), "00")
            ' The icon cell gets empty text; its image is set after the row is added.
            data(3) = ""
            Dim r As New Row(data)
            TableModel2.RowHeight = 20
            TableModel2.Rows.Add(r)
            ' Comment types other than positive, negative and neutral leave the icon cell blank.
            If SellerValidate.ItemDetails(Idx).FeedbackType = eBay.Service.Core.Soap.CommentTypeCodeType.Positive Then
                imgPathnFile = Application.StartupPath + "\images\FeedbackPositive.png"
                ' Cell (Idx, 3) is the row just added, because the rows were cleared above and are
                ' appended in loop order.
                TableModel2(Idx, 3).Image = New Bitmap(imgPathnFile)
            ElseIf SellerValidate.ItemDetails(Idx).FeedbackType = eBay.Service.Core.Soap.CommentTypeCodeType.Negative Then
                imgPathnFile = Application.StartupPath + "\images\FeedbackNegative.png"
                TableModel2(Idx, 3).Image = New Bitmap(imgPathnFile)
            ElseIf SellerValidate.ItemDetails(Idx).FeedbackType = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral Then
                imgPathnFile = Application.StartupPath + "\images\FeedbackNeutral.png"
                TableModel2(Idx, 3).Image = New Bitmap(imgPathnFile)
            End If
            XPSold.EndUpdate()
        Next

        'fill the Feedback
        For Idx = 0 To UBound(SellerValidate.feedback.FeedbackComments) - 1
            ' Same pattern as the items loop, with the comment's Role as text in the third column.
            XPFdbk.BeginUpdate()
            data(0) = SellerValidate.feedback.FeedbackComments(Idx).ItemID
            data(1) = SellerValidate.feedback.FeedbackComments(Idx).CommentText
            data(2) = SellerValidate.feedback.FeedbackComments(Idx).Role.ToString
            data(3) = ""
            Dim r As New Row(data)
            TableModel1.RowHeight = 20
            TableModel1.Rows.Add(r)
            If SellerValidate.feedback.FeedbackComments(Idx).CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Positive Then
                imgPathnFile = Application.StartupPath + "\images\FeedbackPositive.png"
                ' FillTables runs once per load, since the tick turns the timer off, so row Idx
                ' here is the comment just added.
                TableModel1(Idx, 3).Image = New Bitmap(imgPathnFile)
            ElseIf SellerValidate.feedback.FeedbackComments(Idx).CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Negative Then
                imgPathnFile = Application.StartupPath + "\images\FeedbackNegative.png"
                TableModel1(Idx, 3).Image = New Bitmap(imgPathnFile)
            ElseIf SellerValidate.feedback.FeedbackComments(Idx).CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral Then
                imgPathnFile = Application.StartupPath + "\images\FeedbackNeutral.png"
                TableModel1(Idx, 3).Image = New Bitmap(imgPathnFile)
            End If
            XPFdbk.EndUpdate()
        Next
        ' Sorts items by Days Old ascending, so the most recent items come first.
        XPSold.Sort(2, SortOrder.Ascending)
    End Sub

#End Region

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes the one-second delay a single run, so FillTables is
        ' not called again while a lookup is under way.
        Timer1.Enabled = False
        Call Me.FillTables()
    End Sub

End Class
