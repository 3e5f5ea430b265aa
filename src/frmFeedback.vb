' Windows form that lists eBay transactions awaiting feedback on a purchasing tab and a selling
' tab, and leaves feedback on the rows the user ticks. On load it shows itself and a progress
' window, then a one-second timer downloads feedback through cFeedback, and FillFeedbackTables
' sorts each transaction into one of two table models by whether it has a buyer. Comment texts
' come from the FeedbackText table through ADO, filtered by the chosen positive, neutral or
' negative button and by the current tab. For each ticked row the form sends either the typed
' comment or a rotating stored one from GetNextFeedback. Sending is preceded by the DoChecks
' warnings and a count confirmation; successful rows are dropped, the comment may be saved for
' reuse, and both tables are rebuilt from eBay.
Imports XPTable
Imports XPTable.Models
Imports XPTable.Sorting
Imports XPTable.Renderers
Imports XPTable.Exceptions
Imports ADODB
Imports System.ComponentModel
Imports eBay.Service.Core.Sdk


Public Class frmFeedback
    ''' <summary>
    ''' Shared by FillFeedbackTables and the send loop in btnLeaveFeedback_Click. Context is copied
    ''' onto it before each fetch.
    ''' </summary>
    Dim c_feedback As New cFeedback
    ''' <summary>
    ''' Must be set by the caller before the form loads, because the timer download and
    ''' FillFeedbackTables both pass it to cFeedback.
    ''' </summary>
    Public Context As ApiContext
    ''' <summary>
    ''' Only Buying is tested, in frmFeedback_Load; any other value, including an unset 0, opens the
    ''' selling tab.
    ''' </summary>
    Enum BuyingOrSellingEnum
        Buying = 1
        Selling = 2
    End Enum
    Public BuyingOrSelling As BuyingOrSellingEnum
    ''' <summary>
    ''' Progress window opened in frmFeedback_Load and closed by Timer1_Tick once the first download
    ''' and table fill finish.
    ''' </summary>
    Dim f_prog As New frmProgress
    ''' <summary>
    ''' Recordset and SQL kept between calls so GetNextFeedback can rotate through stored comments;
    ''' tempRS is closed again in frmFeedback_Closing.
    ''' </summary>
    Dim tempRS As New Recordset
    Dim tempSQL As String
    ''' <summary>
    ''' True means GetNextFeedback must reopen tempRS. The radio buttons and the tab change set it
    ''' when the filter that built the query changes.
    ''' </summary>
    Dim FirstRun As Boolean = True

    ''' <summary>
    ''' Maps the checked button to the FeedbackType code used in SQL: 0 positive, 1 neutral, 2
    ''' negative. If none is checked, nothing is returned explicitly, so the Integer default 0 comes
    ''' back.
    ''' </summary>
    Private Function GetFeedbackType() As Integer
        If rbPositive.Checked = True Then
            Return 0
        ElseIf rbNeutral.Checked = True Then
            Return 1
        ElseIf rbNegative.Checked = True Then
            Return 2
        End If
    End Function
     
    ''' <summary>
    ''' Rebuilds both tables from the transactions awaiting feedback. A transaction with no Buyer
    ''' goes to TableModel2, which the rest of the form uses as the purchasing tab. Any other
    ''' transaction goes to TableModel1, the selling tab. When the fetch returns Nothing, the method
    ''' exits before clearing, so the old rows stay on screen.
    ''' </summary>
    Private Sub FillFeedbackTables()

        Dim TempTrans As eBay.Service.Core.Soap.PaginatedTransactionArrayType = New eBay.Service.Core.Soap.PaginatedTransactionArrayType

        c_feedback.context = Context
        TempTrans = c_feedback.GetItemsAwaitingFeedback(1, 200)

        If TempTrans Is Nothing Then Exit Sub

        Dim di As String
        Dim tempfeedbacktype As Integer
        Dim tempfeedbackcomment As String
        Dim i As Integer
        ' prl and prS count the rows added to TableModel2 and TableModel1. Both models are cleared
        ' first, so each count equals the index of the row just added, and that index is where its
        ' feedback icon goes.
        Dim prl As Integer
        Dim prS As Integer
        prl = 0
        prS = 0

        TableModel1.Rows.Clear()
        TableModel2.Rows.Clear()

        Dim db As New cDatabase

        Dim tempRow As XPTable.Models.Row
        ' Cell layout used throughout the form: 0 tick box, 1 icon, 2 ItemID, 3 other party's
        ' UserID, 4 title, 5 stored comment, 6 received-feedback code, 7 TransactionID.
        Dim TempText(8) As String

        For i = 0 To TempTrans.TransactionArray.Count - 1

            With TempTrans.TransactionArray(i)
                If .Buyer Is Nothing Then
                    XPPurchased.BeginUpdate()

                    TempText(0) = ""
                    TempText(1) = ""
                    TempText(2) = .Item.ItemID
                    ' For a purchase the other party is the seller, so column 3 holds the seller's
                    ' ID; the selling branch puts the buyer's ID there instead.
                    TempText(3) = .Item.Seller.UserID
                    TempText(4) = .Item.Title
                    ' Looks up a locally stored comment for this item, doubling single quotes for
                    ' the SQL literal. A TransactionID of "0" drops the transaction filter: item
                    ' 123 with transaction "0" gives " where itemid='123'", while transaction "45"
                    ' adds " and TransactionID='45'".
                    TempText(5) = db.GetDBValue("Feedback", "CommentText", " where itemid='" & Replace(.Item.ItemID, "'", "''") & "'" & IIf(.TransactionID <> "0", " and TransactionID='" & Replace(.TransactionID, "'", "''") & "'", ""))

                    ' Encodes the feedback already received as 0 positive, 1 neutral, 2 negative,
                    ' or -1 when there is none or it is another type. DoChecks and
                    ' btnSelectAllWithFeedback read these codes back as text from cell 6.
                    If .FeedbackReceived Is Nothing = False Then
                        If .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Positive Then
                            tempfeedbacktype = 0
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral Then
                            tempfeedbacktype = 1
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Negative Then
                            tempfeedbacktype = 2
                        Else
                            tempfeedbacktype = -1
                        End If
                    Else
                        tempfeedbacktype = -1
                    End If

                    TempText(6) = tempfeedbacktype.ToString
                    TempText(7) = .TransactionID

                    tempRow = New XPTable.Models.Row(TempText)

                    TableModel2.Rows.Add(tempRow)
                    ' Loads the icon from the images folder beside the executable. A received
                    ' comment of any other type gets no icon.
                    If .FeedbackReceived Is Nothing = False Then
                        If .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Positive Then
                            di = Application.StartupPath & "\images\FeedbackPositive.png"
                            TableModel2(prl, 1).Image = New Bitmap(di)
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Negative Then
                            di = Application.StartupPath & "\images\FeedbackNegative.png"
                            TableModel2(prl, 1).Image = New Bitmap(di)
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral Then
                            di = Application.StartupPath & "\images\FeedbackNeutral.png"
                            TableModel2(prl, 1).Image = New Bitmap(di)
                        End If

                    End If
                    prl = prl + 1
                    XPPurchased.EndUpdate()

                Else
                    XPSold.BeginUpdate()
                    TempText(0) = ""
                    TempText(1) = ""
                    TempText(2) = .Item.ItemID
                    TempText(3) = .Buyer.UserID
                    TempText(4) = .Item.Title
                    ' Same stored-comment lookup and quote doubling as in the purchase branch.
                    TempText(5) = db.GetDBValue("Feedback", "CommentText", " where itemid='" & Replace(.Item.ItemID, "'", "''") & "'" & IIf(.TransactionID <> "0", " and TransactionID='" & Replace(.TransactionID, "'", "''") & "'", ""))
                    If .FeedbackReceived Is Nothing = False Then
                        If .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Positive Then
                            tempfeedbacktype = 0
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral Then
                            tempfeedbacktype = 1
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Negative Then
                            tempfeedbacktype = 2
                        Else
                            tempfeedbacktype = -1
                        End If
                    Else
                        tempfeedbacktype = -1
                    End If

                    TempText(6) = tempfeedbacktype.ToString
                    TempText(7) = .TransactionID

                    tempRow = New XPTable.Models.Row(TempText)

                    TableModel1.Rows.Add(tempRow)
                    If .FeedbackReceived Is Nothing = False Then
                        If .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Positive Then
                            di = Application.StartupPath & "\images\FeedbackPositive.png"
                            TableModel1(prS, 1).Image = New Bitmap(di)
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Negative Then
                            di = Application.StartupPath & "\images\FeedbackNegative.png"
                            TableModel1(prS, 1).Image = New Bitmap(di)
                        ElseIf .FeedbackReceived.CommentType = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral Then
                            di = Application.StartupPath & "\images\FeedbackNeutral.png"
                            TableModel1(prS, 1).Image = New Bitmap(di)
                        End If

                    End If
                    prS = prS + 1

                    XPSold.EndUpdate()
                End If
            End With
        Next

    End Sub

    ''' <summary>
    ''' Decides which model every selection, check and send operation works on: TableModel2 when the
    ''' purchasing tab is selected, otherwise TableModel1.
    ''' </summary>
    Private Function pnlPurchasedisVisible() As Boolean
        If TabControl1.SelectedTab Is tabPurchasing Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Fills the comment list with texts for the chosen feedback type. FeedbackBuySell 0 marks
    ''' general texts shown on both tabs; 1 marks buying-only and 2 selling-only, the codes written
    ''' by SaveFeedbackText.
    ''' </summary>
    Private Sub FillFeedbackCombo()
        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic

        If pnlPurchasedisVisible() Then
            rs.Open("Select * from FeedbackText where FeedbackType=" & GetFeedbackType.ToString & " AND (Feedbackbuysell = 0 or feedbackbuysell=1)")
        Else
            rs.Open("Select * from FeedbackText where FeedbackType=" & GetFeedbackType.ToString & " AND (Feedbackbuysell = 0 or feedbackbuysell=2)")
        End If


        cmbComment.Items.Clear()
        Do Until rs.EOF
            ' Inserting each row at index 0 reverses the recordset order, so the last row read
            ' appears first and is the one selected below.
            cmbComment.Items.Insert(0, rs.Fields("FeedbackText").Value)
            rs.MoveNext()
        Loop

        ' With no stored texts the list stays empty and nothing is selected;
        ' btnLeaveFeedback_Click then requires typed text.
        If cmbComment.Items.Count > 0 Then cmbComment.SelectedIndex = 0

    End Sub

    Private Sub frmFeedback_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        cSkinForm.SkinForm(Me)

        Dim hr As New Renderers.XPHeaderRenderer
        Dim HR2 As New Renderers.GradientHeaderRenderer
        XPSold.HeaderRenderer = HR2
        XPPurchased.HeaderRenderer = HR2
        ' Columns must exist before the tables are filled, and the combo is filled for the default
        ' radio state before the tab is chosen.
        InitializeTable()
        FillFeedbackCombo()

        If BuyingOrSelling = BuyingOrSellingEnum.Buying Then
            ' Changing the tab here can raise TabControl1_SelectedIndexChanged, which refills the
            ' combo for that tab's buy/sell filter.
            TabControl1.SelectedTab = tabPurchasing
        Else
            TabControl1.SelectedTab = tabSelling
        End If
        ' The form is shown before the slow eBay download, which runs from the timer after the
        ' load handler returns.
        Me.Show()

        Dim i As Integer
        i = 1

        f_prog.MainText = "Communicating with eBay" & vbLf & vbLf & "Getting all feedback"
        f_prog.TitleText = "Feedback"

        f_prog.TopMost = True


        ShowThreadForm(f_prog)

        ' A one-shot delay: Timer1_Tick disables the timer as its first step.
        Timer1.Interval = 1000
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' The order in which columns are added fixes the cell indices read elsewhere (2, 3, 6, 7).
    ''' Both tables must keep the same order, because the same indices are used for either model.
    ''' </summary>
    Private Sub InitializeTable()
        XPPurchased.BeginInit()

        XPPurchased.ColumnModel.Columns.Add(New CheckBoxColumn("Sel", 25, True))
        XPPurchased.ColumnModel.Columns.Add(New ImageColumn("Fdbk", 40, True))
        XPPurchased.ColumnModel.Columns.Add(New TextColumn("ItemID", 50, False))
        XPPurchased.ColumnModel.Columns.Add(New TextColumn("UserID", 100, True))
        XPPurchased.ColumnModel.Columns.Add(New TextColumn("Title", 250, True))
        XPPurchased.ColumnModel.Columns.Add(New TextColumn("Comment", 450, True))

        XPPurchased.ColumnModel.Columns.Add(New TextColumn("Feedback", 50, False))
        XPPurchased.ColumnModel.Columns.Add(New TextColumn("TransactionID", 50, False))

        TableModel1.Table.BackColor = System.Drawing.Color.Azure
        TableModel1.Table.AlternatingRowColor = System.Drawing.Color.LightCyan
        TableModel1.Table.ForeColor = System.Drawing.Color.Black

        XPPurchased.EndInit()

        XPSold.BeginInit()

        XPSold.ColumnModel.Columns.Add(New CheckBoxColumn("Sel", 25, True))
        XPSold.ColumnModel.Columns.Add(New ImageColumn("Fdbk", 40, True))
        XPSold.ColumnModel.Columns.Add(New TextColumn("ItemID", 50, False))
        XPSold.ColumnModel.Columns.Add(New TextColumn("UserID", 100, True))
        XPSold.ColumnModel.Columns.Add(New TextColumn("Title", 250, True))
        XPSold.ColumnModel.Columns.Add(New TextColumn("Comment", 450, True))

        XPSold.ColumnModel.Columns.Add(New TextColumn("Feedback", 50, False))
        XPSold.ColumnModel.Columns.Add(New TextColumn("TransactionID", 50, False))

        TableModel2.Table.BackColor = System.Drawing.Color.Azure
        TableModel2.Table.AlternatingRowColor = System.Drawing.Color.LightCyan
        TableModel2.Table.ForeColor = System.Drawing.Color.Black

        TableModel1.RowHeight = 25
        TableModel2.RowHeight = 25
        XPSold.EndInit()

    End Sub

    Private Sub rbNeutral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNeutral.CheckedChanged
        ' Resetting FirstRun makes the next random pick requery for the new feedback type.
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
    ''' Returns True only when the user has accepted every warning that applies. A negative choice
    ''' is confirmed first. Then the ticked rows on the visible tab are scanned, and one warning is
    ''' shown for each kind of received feedback found, in the order negative, neutral, none. A No
    ''' on any dialog returns False at once; any other result continues.
    ''' </summary>
    Private Function DoChecks() As Boolean
        Dim tempresult As Boolean = False
        Dim bNEF, bNNF, bNPF As Boolean
        Dim i As Integer
        Dim d As frmDialog


        bNEF = False
        bNNF = False
        bNPF = False
        d = New frmDialog

        If rbNegative.Checked Then
            d.TitleColor = Color.Red
            d.TitleText = "Negative Feedback"
            d.MainText = "You are about to leave negative feedback" & vbLf & vbLf & "Are you Sure?"
            d.ShowDialog()
            If d.DialogResult = Windows.Forms.DialogResult.No Then Return tempresult
        End If

        If pnlPurchasedisVisible() = True Then
            ' Only ticked rows count; received-positive rows ("0") raise no warning.
            For i = 0 To TableModel2.Rows.Count - 1
                If TableModel2.Rows(i).Cells(0).Checked Then
                    If TableModel2.Rows(i).Cells(6).Text = "-1" Then
                        bNPF = True
                    End If

                    If TableModel2.Rows(i).Cells(6).Text = "2" Then
                        bNEF = True
                    End If
                    If TableModel2.Rows(i).Cells(6).Text = "1" Then
                        bNNF = True
                    End If
                End If
            Next
        Else

            For i = 0 To TableModel1.Rows.Count - 1
                If TableModel1.Rows(i).Cells(0).Checked Then
                    If TableModel1.Rows(i).Cells(6).Text = "-1" Then
                        bNPF = True
                    End If
                    If TableModel1.Rows(i).Cells(6).Text = "2" Then
                        bNEF = True
                    End If
                    If TableModel1.Rows(i).Cells(6).Text = "1" Then
                        bNNF = True
                    End If
                End If

            Next
        End If

        If bNEF = True Then
            d.TitleColor = Color.Red
            d.TitleText = "Feedback where negative feedback was received"
            d.MainText = "You are about to leave feedback" & vbLf & _
                        "On an item for which you received negative feedback" & vbLf & vbLf & "Are you Sure?"
            d.ShowDialog()
            If d.DialogResult = Windows.Forms.DialogResult.No Then Return tempresult
        End If

        If bNNF = True Then
            d.TitleColor = Color.Red
            d.TitleText = "Feedback where neutral feedback was received"
            d.MainText = "You are about to leave feedback" & vbLf & _
                        "On an item for which you received neutral feedback" & vbLf & vbLf & "Are you Sure?"
            d.ShowDialog()
            If d.DialogResult = Windows.Forms.DialogResult.No Then Return tempresult
        End If

        If bNPF = True Then
            d.TitleColor = Color.Red
            d.TitleText = "Feedback where no feedback received"
            d.MainText = "You are about to leave feedback" & vbLf & _
                        "On an item that has no received feedback" & vbLf & vbLf & "Are you Sure?"
            d.ShowDialog()
            If d.DialogResult = Windows.Forms.DialogResult.No Then Return tempresult
        End If

        Return True
    End Function
    ''' <summary>
    ''' Counts ticked rows on the visible tab. The send loop calls it again after each item, so the
    ''' total falls as successful rows are removed.
    ''' </summary>
    Private Function GetNumItems() As Integer
        Dim i As Integer
        Dim temp As Integer
        Dim tempsel As Boolean
        temp = 0

        If pnlPurchasedisVisible() Then
            For i = 0 To TableModel2.Rows.Count - 1
                tempsel = TableModel2.Rows(i).Cells(0).Checked
                If tempsel = True Then temp = temp + 1
            Next
        Else
            For i = 0 To TableModel1.Rows.Count - 1
                tempsel = TableModel1.Rows(i).Cells(0).Checked
                If tempsel = True Then temp = temp + 1
            Next
        End If

        Return temp

    End Function
    Private Sub btnLeaveFeedback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeaveFeedback.Click


        ' Typed text is required unless random comments are on.
        If cmbComment.Text = "" And chkRandom.Checked = False Then
            MsgBox2.MsgBoxA("Please enter text for feedback", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Even with random on, an empty combo with no stored texts leaves nothing to fall back on
        ' when GetNextFeedback returns "".
        If cmbComment.Text = "" And cmbComment.Items.Count = 0 Then
            MsgBox2.MsgBoxA("Please enter text for feedback", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Typed text over 80 characters is refused before any call is made.
        If cmbComment.Text.Length > 80 Then
            MsgBox2.MsgBoxA("Please enter max 80 chars for feedback", MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim bCont As Boolean
        bCont = DoChecks()

        If bCont Then 'ok it's an allowed feedback

            Dim d As frmDialog
            Dim s As String
            d = New frmDialog

            If rbPositive.Checked = True Then
                s = "Positive"
            ElseIf rbNeutral.Checked = True Then
                s = "Neutral"

            Else
                s = "Negative"
            End If

            d.TitleColor = Color.Blue
            d.TitleText = "You are about to leave feedback"
            d.MainText = "You are about to leave " & s & " feedback" & vbLf & _
            "On " & GetNumItems().ToString & " items." & vbLf & vbLf & "Is this OK?"
            d.ShowDialog()

            ' A No here stops the send; bCont stays True, so Exit Sub is what prevents the loop
            ' below from running.
            If d.DialogResult = Windows.Forms.DialogResult.No Then Exit Sub


        End If

        If bCont Then
            Dim i As Integer
            Dim curresult As String

            ' One structure is reused for every row; each field is overwritten before each
            ' LeaveFeedback call.
            Dim curfeedback As New cFeedback.LeaveFeedbackType
            Dim curitem As Integer

            curitem = 1

            Dim f As frmProgress
            f = New frmProgress

            f.MainText = "Communicating with eBay" & vbLf & vbLf & "Feedback " & curitem.ToString & " of " & GetNumItems().ToString
            f.TitleText = "Feedback"

            f.TopMost = True
            ShowThreadForm(f)


            If pnlPurchasedisVisible Then

                i = 0
                ' Do While is used because rows are removed while the loop runs. After
                ' RemoveAt(i), i is moved back one so the row that shifts into slot i is examined
                ' next. With three ticked rows that all succeed, row 0 is removed three times.
                ' Rows that fail stay in place and stay ticked.
                Do While i < TableModel2.Rows.Count

                    If TableModel2.Rows(i).Cells(0).Checked Then

                        curfeedback.ItemID = TableModel2.Rows(i).Cells(2).Text
                        If rbPositive.Checked = True Then
                            curfeedback.Type = eBay.Service.Core.Soap.CommentTypeCodeType.Positive
                        ElseIf rbNeutral.Checked = True Then
                            curfeedback.Type = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral
                        ElseIf rbNegative.Checked = True Then
                            curfeedback.Type = eBay.Service.Core.Soap.CommentTypeCodeType.Negative
                        End If

                        curfeedback.TransactionID = TableModel2.Rows(i).Cells(7).Text
                        curfeedback.UserID = TableModel2.Rows(i).Cells(3).Text
                        If chkRandom.Checked = True Then
                            ' In random mode each row gets the next stored text for this type and
                            ' tab. When none exists, the typed combo text is used instead.
                            curfeedback.Comments = GetNextFeedback()
                            If curfeedback.Comments = "" Then
                                curfeedback.Comments = cmbComment.Text
                            End If
                        Else
                            curfeedback.Comments = cmbComment.Text
                        End If

                        curresult = c_feedback.LeaveFeedback(curfeedback)
                        ' Only the exact result "Success" removes the row; any other string leaves
                        ' it for the rebuild below.
                        If curresult = "Success" Then

                            TableModel2.Rows.RemoveAt(i)
                            i = i - 1
                        End If
                        ' curitem is the 1-based count of items sent, and the total is recounted
                        ' from the remaining ticked rows. With three items ticked, the first
                        ' success shows "Feedback 1 of 2".
                        f.MainText = "Communicating with eBay" & vbLf & vbLf & "Feedback " & curitem.ToString & " of " & GetNumItems().ToString
                        curitem = curitem + 1
                    End If

                    i = i + 1
                Loop

            Else
                i = 0
                Do While i < TableModel1.Rows.Count

                    If TableModel1.Rows(i).Cells(0).Checked Then

                        curfeedback.ItemID = TableModel1.Rows(i).Cells(2).Text
                        If rbPositive.Checked = True Then
                            curfeedback.Type = eBay.Service.Core.Soap.CommentTypeCodeType.Positive
                        ElseIf rbNeutral.Checked = True Then
                            curfeedback.Type = eBay.Service.Core.Soap.CommentTypeCodeType.Neutral
                        ElseIf rbNegative.Checked = True Then
                            curfeedback.Type = eBay.Service.Core.Soap.CommentTypeCodeType.Negative
                        End If

                        curfeedback.TransactionID = TableModel1.Rows(i).Cells(7).Text
                        curfeedback.UserID = TableModel1.Rows(i).Cells(3).Text
                        If chkRandom.Checked = True Then
                            curfeedback.Comments = GetNextFeedback()
                            If curfeedback.Comments = "" Then
                                curfeedback.Comments = cmbComment.Text
                            End If
                        Else
                            curfeedback.Comments = cmbComment.Text
                        End If

                        curresult = c_feedback.LeaveFeedback(curfeedback)
                        If curresult = "Success" Then

                            TableModel1.Rows.RemoveAt(i)
                            i = i - 1
                        End If
                        f.MainText = "Communicating with eBay" & vbLf & vbLf & "Feedback " & curitem.ToString & " of " & GetNumItems().ToString
                        curitem = curitem + 1
                    End If

                    i = i + 1
                Loop
            End If
            f.CloseProgress()

            ' The combo text is offered for saving even when random comments were sent. It is then
            ' reloaded, and both tables are refetched from eBay, which clears all ticks.
            SaveFeedbackText(cmbComment.Text)
            FillFeedbackCombo()
            FillFeedbackTables()

        End If
    End Sub

    ''' <summary>
    ''' tempRS is opened on the first call, and again on each call while it finds no comments, using
    ''' the feedback type and tab in effect at that moment. Later calls walk through it and wind back
    ''' to the first row at the end. A change of type or tab sets FirstRun, so the next call opens it
    ''' again for the new choice. It stays open until the form closes.
    ''' </summary>
    Private Function GetNextFeedback() As String

        If FirstRun Then
            If tempRS.State = ObjectStateEnum.adStateOpen Then tempRS.Close()
            tempRS.ActiveConnection = cnn
            tempRS.CursorType = CursorTypeEnum.adOpenStatic

            If pnlPurchasedisVisible() Then
                ' Only type-specific texts (FeedbackBuySell 1 or 2) are queried here, so general
                ' texts saved with 0 never come out as random comments.
                tempSQL = "Select * from FeedbackText where FeedbackType=" & GetFeedbackType.ToString & " AND (feedbackbuysell=1)"
            Else
                tempSQL = "Select * from FeedbackText where FeedbackType=" & GetFeedbackType.ToString & " AND (feedbackbuysell=2)"
            End If
            tempRS.Open(tempSQL)

            If tempRS.EOF Then
                tempRS.Close()
                Return ""
            End If
            FirstRun = False
        ElseIf tempRS.EOF Then
            tempRS.MoveFirst()
        End If
        ' Returns the current row, then advances. With stored texts A, B and C, successive calls
        ' give A, B, C, A.
        Dim tempresult As String = tempRS.Fields("FeedbackText").Value
        tempRS.MoveNext()
        Return tempresult

    End Function
    ''' <summary>
    ''' Offers to store a comment that is not yet in FeedbackText. The lookup matches the text
    ''' alone, so a text already stored under any type or tab is not offered again.
    ''' </summary>
    Private Sub SaveFeedbackText(ByVal FdbkText As String)

        Dim BuySell As Integer
        Dim bstext As String
        If pnlPurchasedisVisible() Then
            bstext = "Add to Buying Comments"
        Else
            bstext = "Add to Selling Comments"
        End If

        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim x As String = "Select * from FeedbackText where FeedbackText='" & Replace(FdbkText, "'", "''") & "'"
        rs.Open(x)

        If rs.EOF Then
            Dim d As frmDialog

            d = New frmDialog
            d.FormTitle = "Adding Feedback Comments"
            d.TitleText = bstext
            d.MainText = "You can add this feedback specifically " & vbLf & "for this feedback type" & vbLf & vbLf _
                        & "Click YES to be specific" & vbLf & "Non specific feedback cannot be left as Random"
            d.ShowDialog()

            ' Yes stores the text for the current tab only (1 buying, 2 selling). Any other answer
            ' stores 0, which shows on both tabs but is excluded from random picks.
            If d.DialogResult = Windows.Forms.DialogResult.Yes Then
                If pnlPurchasedisVisible() Then
                    BuySell = 1
                Else
                    BuySell = 2

                End If
            Else
                BuySell = 0

            End If
            d.Dispose()
            Dim db As New cDatabase
            ' The record is written only while Positive is selected; for neutral or negative the
            ' dialog is still shown, but nothing is stored.
            If rbPositive.Checked Then
                db.UpdateInit()
                db.UpdateAdd("FeedbackText", FdbkText)
                db.UpdateAdd("FeedbackBuySell", BuySell)
                db.CreateWrite("FeedbackText", "")
            End If

        End If

        ' Closed on both paths, since the recordset is local and is opened on each call.
        rs.Close()

    End Sub
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Dim i As Integer

        If pnlPurchasedisVisible() Then
            For i = 0 To TableModel2.Rows.Count - 1
                TableModel2.Rows(i).Cells(0).Checked = True
            Next
        Else
            For i = 0 To TableModel1.Rows.Count - 1
                TableModel1.Rows(i).Cells(0).Checked = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Ticks only rows whose received-feedback code is "0" (positive) and unticks all others on the
    ''' visible tab.
    ''' </summary>
    Private Sub btnSelectAllWithFeedback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAllWithFeedback.Click

        Dim i As Integer


        If pnlPurchasedisVisible() Then
            For i = 0 To TableModel2.Rows.Count - 1
                TableModel2.Rows(i).Cells(0).Checked = False

                If TableModel2.Rows(i).Cells(6).Text = "0" Then
                    TableModel2.Rows(i).Cells(0).Checked = True

                End If
            Next
        Else
            For i = 0 To TableModel1.Rows.Count - 1
                TableModel1.Rows(i).Cells(0).Checked = False

                If TableModel1.Rows(i).Cells(6).Text = "0" Then
                    TableModel1.Rows(i).Cells(0).Checked = True

                End If
            Next
        End If

    End Sub

    Private Sub btnSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectNone.Click
        Dim i As Integer

        If pnlPurchasedisVisible() Then
            For i = 0 To TableModel2.Rows.Count - 1
                TableModel2.Rows(i).Cells(0).Checked = False


            Next
        Else
            For i = 0 To TableModel1.Rows.Count - 1
                TableModel1.Rows(i).Cells(0).Checked = False

            Next

        End If
    End Sub

    ''' <summary>
    ''' Runs once after load. The local cFeedback hides the field of the same name; this call
    ''' refreshes feedback data for the current user before FillFeedbackTables fetches the awaiting
    ''' transactions.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Timer1.Enabled = False

        Dim c_feedback As New cFeedback
        c_feedback.context = Context
        c_feedback.GetFeedback(CurrentUserName, True, 1)

        FillFeedbackTables()

        ' Closed only after the tables are filled, so the progress window covers both eBay calls.
        f_prog.CloseProgress()

    End Sub

    Private Sub frmFeedback_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' tempRS may never have been opened, or may already be closed after an empty query;
            ' ADO raises an error when closing a recordset that is not open, and that error is
            ' ignored here.
            tempRS.Close()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Both the combo and the random rotation depend on the tab's buy/sell filter, so both are
        ' reset on a tab change.
        FirstRun = True
        FillFeedbackCombo()
    End Sub
End Class
