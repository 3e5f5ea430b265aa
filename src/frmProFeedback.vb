' Lets the user leave eBay feedback in bulk on purchased and sold transactions that are awaiting
' it, and keeps a local library of reusable comment texts. On load the form shows a progress
' window, and a 10 ms timer defers the eBay fetch so that FillFeedbackTables runs after the form
' is visible. FillFeedbackTables splits the transactions into a purchased table (TableModel2) and
' a sold table (TableModel1) by whether a buyer is present. The selected tab and the
' Positive/Neutral/Negative radio buttons pick the comment texts offered, the table that
' selection, checks and posting act on, and reset the random-comment cursor through FirstRun.
' Posting runs DoChecks and a confirmation, then sends each checked row through
' cFeedback.LeaveFeedback and removes the rows that succeed. It then offers to store the typed
' text if it is new and reloads the combo and both tables.
Imports XPTable.Editors
Imports XPTable.Events
Imports XPTable.Models
Imports XPTable.Renderers
Imports ADODB
Imports eBay.Service.Core.Soap
Imports eBay.Service.Call

Public Class frmProFeedback
#Region "Variables"
    ''' <summary>
    ''' Shared by FillFeedbackTables and the posting loop; FillFeedbackTables hands it Context
    ''' before each fetch.
    ''' </summary>
    Dim c_feedback As New cFeedback
    ''' <summary>
    ''' Load replaces this with cContext.Context before the timer starts the first fetch.
    ''' </summary>
    Public Context As eBay.Service.Core.Sdk.ApiContext
#End Region
    ''' <summary>
    ''' Used only to choose which tab Load opens on: Buying opens the purchasing tab, any other
    ''' value the selling tab.
    ''' </summary>
    Enum BuyingOrSellingEnum
        Buying = 1
        Selling = 2
    End Enum
    ''' <summary>
    ''' Set by the caller before the form loads; the Selling default opens the selling tab.
    ''' </summary>
    Public BuyingOrSelling As BuyingOrSellingEnum = BuyingOrSellingEnum.Selling
    ''' <summary>
    ''' Shown by Load and closed by Timer1_Tick once the first fetch has filled the tables.
    ''' </summary>
    Private f_prog As New frmProgress

    ''' <summary>
    ''' Maps the radio buttons to the FeedbackType code used in the FeedbackText table: Positive 0,
    ''' Neutral 1, Negative 2. With none checked the function reaches its end without a Return and
    ''' yields 0, the Integer default.
    ''' </summary>
    Private Function GetFeedbackType() As Integer
        If rbPositive.Checked Then
            Return 0
        End If
        If rbNeutral.Checked Then
            Return 1
        End If
        If rbNegative.Checked Then
            Return 2
        End If
    End Function

    ''' <summary>
    ''' Rebuilds both tables from the eBay transactions awaiting feedback. A transaction with no
    ''' Buyer goes to TableModel2 with the seller as UserID; one with a Buyer goes to TableModel1
    ''' with the buyer as UserID. Each row holds 0 Sel, 1 icon, 2 ItemID, 3 UserID, 4 Title, 5
    ''' stored comment, 6 received-feedback code and 7 TransactionID, and DoChecks, the select
    ''' buttons and the posting loop read these cells by index.
    ''' </summary>
    Private Sub FillFeedbackTables()
        ' Must follow Load's assignment of Context, because the call below uses it to reach eBay.
        c_feedback.context = Context
        Dim rs As ADODB.Recordset
        Dim TransactionCollection As eBay.Service.Core.Soap.TransactionTypeCollection

        TransactionCollection = Nothing
        TransactionCollection = c_feedback.GetAllItemsAwaitingFeedback()

        Dim i As Integer
        Dim ImagePath As String

        Dim hold(8) As String
        Dim pur As Integer = 0
        Dim sol As Integer = 0

        ' Both models are cleared first so that the counters pur and sol, starting at 0, equal the
        ' index of the row just added to each model.
        TableModel1.Rows.Clear()
        TableModel2.Rows.Clear()

        Dim db As New cDatabase
        For i = 0 To TransactionCollection.Count - 1
            With TransactionCollection.Item(i)
                If .Buyer Is Nothing Then
                    'Then purchased item
                    XPPurchased.BeginUpdate()
                    hold(0) = ""
                    hold(1) = ""
                    hold(2) = .Item.ItemID
                    hold(3) = .Item.Seller.UserID
                    hold(4) = .Item.Title
                    ' Looks up any comment saved locally for this item. A TransactionID of "0"
                    ' matches on the item only; otherwise both must match, so item 123 with
                    ' transaction 456 gives  where itemid='123' and TransactionID='456'. Quotes in
                    ' either value are doubled so they stay inside the literals.
                    hold(5) = db.GetDBValue("Feedback", "CommentText", " where itemid='" & Replace(.Item.ItemID, "'", "''") & "'" & IIf(.TransactionID = "0", "", " and TransactionID='" & Replace(.TransactionID, "'", "''") & "'"))
                    ' Received feedback as a code for column 6: 0 positive, 1 neutral, 2 negative,
                    ' and -1 when none was received or the type is any other value. DoChecks and
                    ' btnSelectAllWithFeedback compare against these strings.
                    Dim FeedbackValue As Integer
                    If Not .FeedbackReceived Is Nothing Then
                        If .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Positive Then
                            FeedbackValue = 0
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral Then
                            FeedbackValue = 1
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Negative Then
                            FeedbackValue = 2
                        Else
                            FeedbackValue = -1
                        End If
                    Else
                        FeedbackValue = -1
                    End If

                    hold(6) = FeedbackValue.ToString
                    hold(7) = .TransactionID
                    Dim NewRow As New Row(hold)
                    TableModel2.Rows.Add(NewRow)

                    ' The icon goes on cell 1 of the row just added, found at index pur; a row
                    ' with code -1 gets no image.
                    If Not .FeedbackReceived Is Nothing Then
                        If .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Positive Then
                            ImagePath = Application.StartupPath & "/images/FeedbackPositive.png"
                            TableModel2(pur, 1).Image = New Bitmap(ImagePath)
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Negative Then
                            ImagePath = Application.StartupPath & "/images/FeedbackNegative.png"
                            TableModel2(pur, 1).Image = New Bitmap(ImagePath)
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral Then
                            ImagePath = Application.StartupPath & "/images/FeedbackNeutral.png"
                            TableModel2(pur, 1).Image = New Bitmap(ImagePath)
                        End If
                    End If

                    ' Advanced only for purchased rows, so it stays in step with the row count of
                    ' TableModel2.
                    pur += 1
                    XPPurchased.EndUpdate()
                Else
                    'Then sold item
                    XPSold.BeginUpdate()
                    hold(0) = ""
                    hold(1) = ""
                    hold(2) = .Item.ItemID
                    hold(3) = .Buyer.UserID
                    hold(4) = .Item.Title
                    ' Same lookup as in the purchased branch: keyed on the item and, unless it is
                    ' "0", on the transaction.
                    hold(5) = db.GetDBValue("Feedback", "CommentText", " where itemid='" & Replace(.Item.ItemID, "'", "''") & "'" & IIf(.TransactionID = "0", "", " and TransactionID='" & Replace(.TransactionID, "'", "''") & "'"))

                    Dim FeedbackValue As Integer
                    If Not .FeedbackReceived Is Nothing Then
                        If .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Positive Then
                            FeedbackValue = 0
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral Then
                            FeedbackValue = 1
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Negative Then
                            FeedbackValue = 2
                        Else
                            FeedbackValue = -1
                        End If
                    Else
                        FeedbackValue = -1
                    End If

                    hold(6) = FeedbackValue.ToString
                    hold(7) = .TransactionID
                    Dim NewRow As New Row(hold)
                    TableModel1.Rows.Add(NewRow)

                    ' sol indexes the row just added to TableModel1, the same way pur does for the
                    ' purchased table.
                    If Not .FeedbackReceived Is Nothing Then
                        If .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Positive Then
                            ImagePath = Application.StartupPath & "/images/FeedbackPositive.png"
                            TableModel1(sol, 1).Image = New Bitmap(ImagePath)
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Negative Then
                            ImagePath = Application.StartupPath & "/images/FeedbackNegative.png"
                            TableModel1(sol, 1).Image = New Bitmap(ImagePath)
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral Then
                            ImagePath = Application.StartupPath & "/images/FeedbackNeutral.png"
                            TableModel1(sol, 1).Image = New Bitmap(ImagePath)
                        End If
                    End If


                    sol += 1

                    XPSold.EndUpdate()
                End If
            End With
        Next

    End Sub
    ''' <summary>
    ''' True when the purchasing tab is selected. Every method that must pick between TableModel2
    ''' and TableModel1, or between buying and selling comments, calls this.
    ''' </summary>
    Private Function pnlPurchasedisVisible() As Boolean
        If TabControl1.SelectedTab Is tabPurchasing Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Loads the comment combo with the texts of the current feedback type that were saved for both
    ''' sides (FeedbackBuySell 0) or for the visible side only (1 buying, 2 selling).
    ''' </summary>
    Private Sub FillFeedbackCombo()
        Dim rs As ADODB.Recordset
        Dim sql As String

        rs = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        If pnlPurchasedisVisible() Then
            sql = "Select * from FeedbackText where FeedbackType=" & GetFeedbackType.ToString & " AND (Feedbackbuysell = 0 or feedbackbuysell=1)"
        Else
            sql = "Select * from FeedbackText where FeedbackType=" & GetFeedbackType.ToString & " AND (Feedbackbuysell = 0 or feedbackbuysell=2)"
        End If
        rs.Open(sql)

        cmbComment.Items.Clear()
        Do While Not rs.EOF
            ' Inserting at 0 reverses the query order, so the last record read ends up first and
            ' is the one selected below. With no records the combo stays empty and has no
            ' selection.
            cmbComment.Items.Insert(0, rs.Fields("FeedbackText").Value)
            rs.MoveNext()
        Loop
        If cmbComment.Items.Count > 0 Then
            cmbComment.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Order matters here: the columns must exist before any rows are added, and the combo is
    ''' filled before the tab is chosen, since a tab change refills it through SelectedIndexChanged.
    ''' Context is set before the fetch. The form is shown and the progress window raised first, and
    ''' the fetch itself is left to Timer1_Tick so the form can appear before the eBay call.
    ''' </summary>
    Private Sub frmFeedback_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cSkinForm.SkinForm(Me)

        Dim header As New XPHeaderRenderer
        Dim gradientHeader As New GradientHeaderRenderer
        XPSold.HeaderRenderer = gradientHeader
        XPPurchased.HeaderRenderer = gradientHeader

        InitializeTable()

        FillFeedbackCombo()

        If BuyingOrSelling = BuyingOrSellingEnum.Buying Then
            TabControl1.SelectedTab = tabPurchasing
        Else
            TabControl1.SelectedTab = tabSelling
        End If
        Me.Show()
        Dim i As Integer = 1
        Context = cContext.Context
        f_prog.MainText = "Communicating with eBay" & vbLf & vbLf & "Getting all feedback"
        f_prog.TitleText = "Feedback"
        f_prog.TopMost = True
        ShowThreadForm(f_prog)

        ' A one-shot delay: Timer1_Tick disables the timer before fetching, so the fetch runs only
        ' once.
        Timer1.Interval = 10
        Timer1.Enabled = True

    End Sub
    ''' <summary>
    ''' Both tables get the same eight columns, in the order FillFeedbackTables fills them. The
    ''' posting loop and DoChecks read cells 2, 3, 6 and 7 by index, so the column order must match
    ''' the row layout.
    ''' </summary>
    Private Sub InitializeTable()
        XPPurchased.BeginInit()
        XPPurchased.ColumnModel.Columns.Add(New CheckBoxColumn("Sel", 25, True))
        XPPurchased.ColumnModel.Columns.Add(New ImageColumn("Fdbk", 40, True))
        XPPurchased.ColumnModel.Columns.Add(New TextColumn("ItemID", 50, False))
        XPPurchased.ColumnModel.Columns.Add(New TextColumn("UserID", 100, True))
        XPPurchased.ColumnModel.Columns.Add(New TextColumn("Title", 350, True))
        XPPurchased.ColumnModel.Columns.Add(New TextColumn("Comment", 350, True))
        XPPurchased.ColumnModel.Columns.Add(New TextColumn("Feedback", 50, False))
        XPPurchased.ColumnModel.Columns.Add(New TextColumn("TransactionID", 50, False))

        TableModel1.Table.Font = New Font("Tahoma", 7, FontStyle.Regular)
        TableModel1.RowHeight = 25
        XPPurchased.EditStartAction = XPTable.Editors.EditStartAction.CustomKey
        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        XPPurchased.EndInit()

        XPSold.BeginInit()
        XPSold.ColumnModel.Columns.Add(New CheckBoxColumn("Sel", 25, True))
        XPSold.ColumnModel.Columns.Add(New ImageColumn("Fdbk", 40, True))
        XPSold.ColumnModel.Columns.Add(New TextColumn("ItemID", 50, False))
        XPSold.ColumnModel.Columns.Add(New TextColumn("UserID", 100, True))
        XPSold.ColumnModel.Columns.Add(New TextColumn("Title", 350, True))
        XPSold.ColumnModel.Columns.Add(New TextColumn("Comment", 350, True))
        XPSold.ColumnModel.Columns.Add(New TextColumn("Feedback", 50, False))
        XPSold.ColumnModel.Columns.Add(New TextColumn("TransactionID", 50, False))

        TableModel2.Table.BackColor = Color.Azure
        TableModel2.Table.AlternatingRowColor = Color.LightCyan
        TableModel2.Table.ForeColor = Color.Black
        TableModel2.Table.Font = New Font("Tahoma", 7, FontStyle.Regular)
        TableModel2.RowHeight = 25
        XPSold.EditStartAction = XPTable.Editors.EditStartAction.CustomKey
        XPSold.EndInit()
    End Sub

    ''' <summary>
    ''' FirstRun makes GetNextFeedback query again for the new type. CheckedChanged fires on the
    ''' button losing its check as well as on the one gaining it, so one switch refills the combo
    ''' twice.
    ''' </summary>
    Private Sub rbNeutral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNeutral.CheckedChanged
        FirstRun = True
        FillFeedbackCombo()
    End Sub

    Private Sub rbNegative_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNegative.CheckedChanged
        FirstRun = True
        FillFeedbackCombo()
    End Sub

    Private Sub rbPositive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPositive.CheckedChanged
        FirstRun = True
        FillFeedbackCombo()
    End Sub
    ''' <summary>
    ''' Asks for confirmation before posting and returns False as soon as the user answers No to any
    ''' prompt, and True otherwise. The prompts come in a fixed order: leaving negative feedback,
    ''' then, over the checked rows of the visible table, having received negative (2), neutral (1)
    ''' or no (-1) feedback. Positive received (0) needs no prompt. Checked rows with codes 2 and -1
    ''' give the negative-received prompt and then the no-feedback prompt, and each prompt appears
    ''' at most once however many rows match.
    ''' </summary>
    Private Function DoChecks() As Boolean
        Dim RV As Boolean = False
        Dim NoFeedackChk As Boolean = False 'If no feedback
        Dim NegFeedackChk As Boolean = False 'If receive negative feedback
        Dim NeuFeedackChk As Boolean = False 'If receive neutral feedback
        ' One dialog is reused for every prompt; its title and text are replaced and ShowDialog
        ' sets a fresh DialogResult each time.
        Dim d As New frmDialog

        If rbNegative.Checked Then
            'Check if you want to leave negative feedback
            d.TitleColor = Color.Red
            d.TitleText = "Negative Feedback"
            d.MainText = "You are about to leave negative feedback" & vbLf & vbLf & "Are you Sure?"
            d.ShowDialog()
            If d.DialogResult = Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        Dim i As Integer
        If pnlPurchasedisVisible() Then
            ' Only rows with column 0 checked count; the code in column 6 was written by
            ' FillFeedbackTables.
            For i = 0 To TableModel2.Rows.Count - 1
                If TableModel2.Rows(i).Cells(0).Checked Then
                    If TableModel2.Rows(i).Cells(6).Text = "-1" Then
                        NoFeedackChk = True
                    End If
                    If TableModel2.Rows(i).Cells(6).Text = "2" Then
                        NegFeedackChk = True
                    End If
                    If TableModel2.Rows(i).Cells(6).Text = "1" Then
                        NeuFeedackChk = True
                    End If
                End If
            Next
        Else
            For i = 0 To TableModel1.Rows.Count - 1
                If TableModel1.Rows(i).Cells(0).Checked Then
                    If TableModel1.Rows(i).Cells(6).Text = "-1" Then
                        NoFeedackChk = True
                    End If
                    If TableModel1.Rows(i).Cells(6).Text = "2" Then
                        NegFeedackChk = True
                    End If
                    If TableModel1.Rows(i).Cells(6).Text = "1" Then
                        NeuFeedackChk = True
                    End If
                End If
            Next
        End If


        If NegFeedackChk Then
            'Warn user here because you have given feedback for an item for which you received negative feedback
            d.TitleColor = Color.Red
            d.TitleText = "Feedback where negative feedback was received"
            d.MainText = "You are about to leave feedback" & vbLf & "On an item for which you received negative feedback" & vbLf & vbLf & "Are you Sure?"
            d.ShowDialog()
            If d.DialogResult = Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        If NeuFeedackChk Then
            'Warn user here because you have given feedback for an item for which you received neutral feedback
            d.TitleColor = Color.Red
            d.TitleText = "Feedback where neutral feedback was received"
            d.MainText = "You are about to leave feedback" & vbLf & "On an item for which you received neutral feedback" & vbLf & vbLf & "Are you Sure?"
            d.ShowDialog()
            If d.DialogResult = Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        If NoFeedackChk Then
            'Warn user here because you have given feedback for an item that has no feedback
            d.TitleColor = Color.Red
            d.TitleText = "Feedback where no feedback received"
            d.MainText = "You are about to leave feedback" & vbLf & "On an item that has no received feedback" & vbLf & vbLf & "Are you Sure?"
            d.ShowDialog()
            If d.DialogResult = Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Counts the checked rows of the visible table; both the confirmation text and the progress
    ''' text use it.
    ''' </summary>
    Private Function GetNumItems() As Integer
        Dim i As Integer
        Dim Tot As Integer = 0
        If pnlPurchasedisVisible() Then
            For i = 0 To TableModel2.Rows.Count - 1
                If TableModel2.Rows(i).Cells(0).Checked Then
                    Tot += 1
                End If
            Next
        Else
            For i = 0 To TableModel1.Rows.Count - 1
                If TableModel1.Rows(i).Cells(0).Checked Then
                    Tot += 1
                End If
            Next
        End If

        Return Tot
    End Function
    ''' <summary>
    ''' Validates the comment, confirms, then posts feedback for each checked row of the visible
    ''' table. If DoChecks returns False, neither block below runs and nothing is posted.
    ''' </summary>
    Private Sub btnLeaveFeedback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeaveFeedback.Click

        ' Together with the next test, an empty box is accepted only when Random is checked and
        ' the combo has items.
        If cmbComment.Text = "" And Not chkRandom.Checked Then

            MsgBox2.MsgBoxA("Please enter text for feedback", MessageBoxButtons.OK)
            Exit Sub
        End If

        If cmbComment.Text = "" And cmbComment.Items.Count = 0 Then

            MsgBox2.MsgBoxA("Please enter text for feedback", MessageBoxButtons.OK)
            Exit Sub
        End If

        If cmbComment.Text.Length > 80 Then

            MsgBox2.MsgBoxA("Please enter max 80 chars for feedback", MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim CheckRV As Boolean = DoChecks()
        Dim LeaveFeedback As cFeedback.LeaveFeedbackType
        Dim Result As String
        Dim RowCount As Integer

        If CheckRV Then
            Dim d As New frmDialog

            Dim Fdbk As String
            If rbPositive.Checked Then
                Fdbk = "Positive"
            ElseIf rbNeutral.Checked Then
                Fdbk = "Neutral"
            Else
                Fdbk = "Negative"
            End If

            d.TitleColor = Color.Blue
            d.TitleText = "You are about to leave feedback"
            ' With Neutral checked and three rows checked, the text reads: You are about to leave
            ' Neutral feedback On 3 items.
            d.MainText = "You are about to leave " & Fdbk & " feedback" & vbLf & "On " & GetNumItems.ToString & " items." & vbLf & vbLf & "Is this OK?"
            d.ShowDialog()

            If d.DialogResult = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

        End If

        If CheckRV Then
            Dim nc As Integer = 1 'Nth comment
            Dim f_prog1 As New frmProgress
            f_prog1.MainText = "Communicating with eBay" & vbLf & vbLf & "Feedback " & nc.ToString & " of " & GetNumItems.ToString
            f_prog1.TitleText = "Feedback"
            f_prog1.TopMost = True
            ShowThreadForm(f_prog1)
            If pnlPurchasedisVisible() Then
                RowCount = 0
                ' A Do loop rather than For, because successful rows are removed during the walk.
                ' After RemoveAt, RowCount is decreased and then increased at the bottom, so the
                ' row that moved up into the same index is examined next. With checked rows at 0
                ' and 1 that both succeed, row 0 is removed, RowCount goes to -1 and back to 0,
                ' and the former row 1 is processed at index 0.
                Do While RowCount < TableModel2.Rows.Count
                    If TableModel2.Rows(RowCount).Cells(0).Checked Then
                        LeaveFeedback.ItemID = TableModel2.Rows(RowCount).Cells(2).Text
                        If rbPositive.Checked Then
                            LeaveFeedback.Type = eBay.Service.Core.Soap.CommentTypeCodeType.Positive
                        ElseIf rbNeutral.Checked Then
                            LeaveFeedback.Type = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral
                        ElseIf rbNegative.Checked Then
                            LeaveFeedback.Type = eBay.Service.Core.Soap.CommentTypeCodeType.Negative
                        End If
                        LeaveFeedback.TransactionID = TableModel2.Rows(RowCount).Cells(7).Text
                        LeaveFeedback.UserID = TableModel2.Rows(RowCount).Cells(3).Text
                        ' With Random checked, the text comes from GetNextFeedback, which cycles
                        ' through the comments saved specifically for this type and side; if there
                        ' are none, the combo text is used.
                        If chkRandom.Checked Then
                            LeaveFeedback.Comments = GetNextFeedback()
                            If LeaveFeedback.Comments = "" Then
                                LeaveFeedback.Comments = cmbComment.Text
                            End If
                        Else
                            LeaveFeedback.Comments = cmbComment.Text
                        End If
                        ' Only a result of exactly "Success" removes the row; any other result
                        ' leaves it in place and still checked.
                        Result = c_feedback.LeaveFeedback(LeaveFeedback)
                        If Result = "Success" Then
                            TableModel2.Rows.RemoveAt(RowCount)
                            RowCount -= 1
                        End If

                        ' GetNumItems is recounted each time, so rows already posted and removed
                        ' no longer count toward the total shown.
                        f_prog1.MainText = "Communicating with eBay" & vbLf & vbLf & "Feedback " & nc.ToString & " of " & GetNumItems.ToString
                        nc += 1
                    End If
                    RowCount += 1
                Loop
            Else
                RowCount = 0
                ' Same walk over the sold table, with the same removal and index handling.
                Do While RowCount < TableModel1.Rows.Count
                    If TableModel1.Rows(RowCount).Cells(0).Checked Then
                        LeaveFeedback.ItemID = TableModel1.Rows(RowCount).Cells(2).Text
                        If rbPositive.Checked Then
                            LeaveFeedback.Type = eBay.Service.Core.Soap.CommentTypeCodeType.Positive
                        ElseIf rbNeutral.Checked Then
                            LeaveFeedback.Type = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral
                        ElseIf rbNegative.Checked Then
                            LeaveFeedback.Type = eBay.Service.Core.Soap.CommentTypeCodeType.Negative
                        End If
                        LeaveFeedback.TransactionID = TableModel1.Rows(RowCount).Cells(7).Text

                        LeaveFeedback.UserID = TableModel1.Rows(RowCount).Cells(3).Text
                        If chkRandom.Checked Then
                            LeaveFeedback.Comments = GetNextFeedback()
                            If LeaveFeedback.Comments = "" Then
                                LeaveFeedback.Comments = cmbComment.Text
                            End If
                        Else
                            LeaveFeedback.Comments = cmbComment.Text
                        End If
                        Result = c_feedback.LeaveFeedback(LeaveFeedback)
                        If Result = "Success" Then
                            TableModel1.Rows.RemoveAt(RowCount)
                            RowCount -= 1
                        End If

                        f_prog1.MainText = "Communicating with eBay" & vbLf & vbLf & "Feedback " & nc.ToString & " of " & GetNumItems.ToString
                        nc += 1
                    End If
                    RowCount += 1
                Loop
            End If

            ' Reached whether or not every post succeeded.
            f_prog1.CloseProgress()

            ' The combo text is offered for saving even when Random supplied the posted comments.
            SaveFeedbackText(cmbComment.Text)

            FillFeedbackCombo()
            ' Reloads both tables from eBay, which replaces any rows left in place after failed
            ' posts.
            FillFeedbackTables()
        End If
    End Sub
    ''' <summary>
    ''' Kept open between calls so GetNextFeedback resumes where it left off; the Closing handler
    ''' closes it.
    ''' </summary>
    Private tempRS As New ADODB.Recordset
    Private tempSQL As String
    ''' <summary>
    ''' Stays True until GetNextFeedback finds comments; the radio button and tab handlers set it
    ''' back to True.
    ''' </summary>
    Private FirstRun As Boolean = True
    ''' <summary>
    ''' Cycles through the comments stored for this type and tab. Only rows saved as specific (1 or
    ''' 2) are used, never 0. The query is built on the first call, again on each call while it
    ''' finds no comments, and again after a change of type or tab, which sets FirstRun.
    ''' </summary>
    Private Function GetNextFeedback() As String
        If FirstRun Then
            ' An open recordset must be closed before Open is called on it again.
            If tempRS.State = ADODB.ObjectStateEnum.adStateOpen Then tempRS.Close()
            tempRS.ActiveConnection = cnn
            ' A static cursor can scroll back, which the MoveFirst rewind below relies on.
            tempRS.CursorType = ADODB.CursorTypeEnum.adOpenStatic

            If pnlPurchasedisVisible() Then

                tempSQL = "Select * from FeedbackText where FeedbackType=" & GetFeedbackType.ToString & " AND (feedbackbuysell=1)"

            Else
                tempSQL = "Select * from FeedbackText where FeedbackType=" & GetFeedbackType.ToString & " AND (feedbackbuysell=2)"
            End If
            tempRS.Open(tempSQL)
            ' When there are no comments, the recordset is closed and FirstRun stays True, so the
            ' next call queries again.
            If tempRS.EOF Then
                tempRS.Close()
                Return ""
            End If
            FirstRun = False
        ElseIf tempRS.EOF Then
            ' After the last comment the cursor rewinds, so this call gives the first comment again.
            tempRS.MoveFirst()
        End If
        Dim s As String
        ' Returns the current row and then advances, so successive calls give rows 1, 2, 3 and
        ' then, after the last, row 1 again.
        s = tempRS.Fields("FeedbackText").Value
        tempRS.MoveNext()
        Return s

    End Function
    ''' <summary>
    ''' Offers to store a comment text that the FeedbackText table does not yet hold. The existence
    ''' check matches on the text alone, across all types and sides, so a text stored anywhere is
    ''' not offered again. Yes stores it for the visible side only (1 buying, 2 selling). Any other
    ''' answer stores it as 0, which FillFeedbackCombo shows on both tabs and GetNextFeedback never
    ''' picks.
    ''' </summary>
    Private Sub SaveFeedbackText(ByVal FdbkText As String)
        Dim rs As ADODB.Recordset
        Dim sql As String
        Dim FeedbackBS As Integer
        Dim FeedbackToSaveText As String

        If pnlPurchasedisVisible() Then
            FeedbackToSaveText = "Add to Buying Comments"
        Else
            FeedbackToSaveText = "Add to Selling Comments"

        End If

        rs = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        sql = "Select * from FeedbackText where FeedbackText='" & Replace(FdbkText, "'", "''") & "'"
        rs.Open(sql)
        If rs.EOF Then
            Dim d As New frmDialog
            d.FormTitle = "Adding Feedback Comments"
            d.TitleText = FeedbackToSaveText
            d.MainText = "You can add this feedback specifically " & vbLf & "for this feedback type" & vbLf & vbLf & "Click YES to be specific" & vbLf & "Non specific feedback cannot be left as Random"
            d.ShowDialog()
            If d.DialogResult = Windows.Forms.DialogResult.Yes Then
                If pnlPurchasedisVisible() Then
                    FeedbackBS = 1
                Else
                    FeedbackBS = 2
                End If
            Else
                FeedbackBS = 0
            End If
            d.Dispose()

            'Save it
            Dim db As cDatabase
            db = New cDatabase
            ' The row is written only when the Positive button is checked; with Neutral or
            ' Negative checked nothing is saved.
            If rbPositive.Checked Then
                db.UpdateInit()
                db.UpdateAdd("FeedbackText", FdbkText)
                db.UpdateAdd("FeedbackBuySell", FeedbackBS)
                db.CreateWrite("FeedbackText", "")
            End If
        End If
        ' Reached on both paths, so the lookup recordset is closed whether or not a text was
        ' stored.
        rs.Close()
    End Sub

    ''' <summary>
    ''' Checks column 0 of every row in the visible table only; the other table keeps its selection.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Dim RowCount As Integer

        If pnlPurchasedisVisible() Then
            For RowCount = 0 To TableModel2.Rows.Count - 1
                TableModel2.Rows(RowCount).Cells(0).Checked = True
            Next
        Else
            For RowCount = 0 To TableModel1.Rows.Count - 1
                TableModel1.Rows(RowCount).Cells(0).Checked = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Selects exactly the rows whose received feedback is positive (code "0") and clears every
    ''' other checkbox, including rows with neutral, negative or no feedback.
    ''' </summary>
    Private Sub btnSelectAllWithFeedback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAllWithFeedback.Click
        Dim RowCount As Integer

        If pnlPurchasedisVisible() Then
            For RowCount = 0 To TableModel2.Rows.Count - 1
                TableModel2.Rows(RowCount).Cells(0).Checked = False
                If TableModel2.Rows(RowCount).Cells(6).Text = "0" Then
                    TableModel2.Rows(RowCount).Cells(0).Checked = True
                End If
            Next
        Else
            For RowCount = 0 To TableModel1.Rows.Count - 1
                TableModel1.Rows(RowCount).Cells(0).Checked = False
                If TableModel1.Rows(RowCount).Cells(6).Text = "0" Then
                    TableModel1.Rows(RowCount).Cells(0).Checked = True
                End If
            Next
        End If
    End Sub

    Private Sub btnSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectNone.Click
        Dim RowCount As Integer


        If pnlPurchasedisVisible() Then
            For RowCount = 0 To TableModel2.Rows.Count - 1
                TableModel2.Rows(RowCount).Cells(0).Checked = False
            Next
        Else
            For RowCount = 0 To TableModel1.Rows.Count - 1
                TableModel1.Rows(RowCount).Cells(0).Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' The timer is disabled first so the tick runs once, and the progress window from Load closes
    ''' only after the tables are filled.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        FillFeedbackTables()
        f_prog.CloseProgress()
    End Sub

    ''' <summary>
    ''' tempRS may never have been opened or may already be closed, in which case Close raises an
    ''' error; the empty Catch lets the form close regardless.
    ''' </summary>
    Private Sub frmFeedback_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            tempRS.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Switching tabs changes the side: the combo is refilled with that side's comments, and
    ''' FirstRun makes the random cycle query the new side.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        FirstRun = True
        FillFeedbackCombo()
    End Sub

End Class
