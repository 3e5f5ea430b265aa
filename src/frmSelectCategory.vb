' Lets the user pick a category path through six cascading combo boxes filled from the Categories
' table, showing the picks joined with ">". Load puts the combos in an array and starts a one-shot
' timer. The timer's tick fills the top level and replays PreviousListedCategoryString. Each
' committed pick resets the lower combos, rebuilds the path label and loads the chosen category's
' children into the next combo. DoCats then selects the next stored name, which raises the handler
' again and walks the replay down level by level.
Option Strict Off
Option Explicit On

Public Class frmSelectCategory

    ''' <summary>
    ''' Combos are indexed 1 to NUMCATS; element 0 of cmbCats is never set.
    ''' </summary>
    Const NUMCATS As Int32 = 6
    Private CatString As String
    Private cmbCats(NUMCATS) As ComboBox
    ''' <summary>
    ''' While True, the selection handler returns at once, so filling combos from code does not
    ''' recurse into it.
    ''' </summary>
    Private Updating As Boolean = False
    ''' <summary>
    ''' Holds the previous path split on "&gt;": Cats(0) belongs in combo 1, and Cats(k) is looked
    ''' for in combo k+1.
    ''' </summary>
    Private Cats() As String
    Private PreviousCat As Boolean = False
    Private PreviousCatCount As Int32 = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmSelectCategory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbCats(1) = Cat1
        cmbCats(2) = Cat2
        cmbCats(3) = Cat3
        cmbCats(4) = Cat4
        cmbCats(5) = Cat5
        cmbCats(6) = Cat6

        Dim i As Int32
        For i = 1 To NUMCATS
            AddHandler cmbCats(i).SelectedValueChanged, AddressOf Cat_SelectionChangeCommitted
        Next

        SkinForm(Me)
        Me.Show()


        ' Running the first query from a timer lets Load finish and the form show before the
        ' database is read.
        Timer1.Interval = 100
        Timer1.Enabled = True

    End Sub
    Private Sub setupcat1()
        Updating = True
        Dim rs As New ADODB.Recordset

        With rs
            ' Set up and execute the query to get data.

            .ActiveConnection = DalriRa.cnn
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            CategoryID = 0
            Category = ""
            Dim sSql As String = "Select * from Categories where (categories.level=1)"
            ' The placeholder at index 0 carries id -1, so index 0 means nothing is chosen yet.
            cmbCats(1).Items.Add(New Categories("Select Main Category", -1))

            .Open(sSql)
            Do While Not .EOF
                If .Fields("Level").Value = 1 Then
                    cmbCats(1).Items.Add(New Categories(.Fields("Name").Value, .Fields("CategoryID").Value))
                End If
                .MoveNext()
            Loop
            cmbCats(1).SelectedIndex = 0
            cmbCats(1).DroppedDown = True
            .Close()
            Updating = False
            Exit Sub

        End With
    End Sub

    Private Sub Cat_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        'Verify which category combo was clicked
        If Updating Then Exit Sub
        Updating = True
        ' The level comes from the last character of the control name, so "Cat3" gives 3; this
        ' needs single-digit names Cat1 to Cat6.
        Dim Num As Int32 = CInt(Mid(sender.name, sender.name.length))
        Dim i As Int32

        If Num = 1 Then CatString = ""

        If cmbCats(Num).SelectedValue = -1 Or cmbCats(Num).SelectedValue Is Nothing Then
        End If

        ' Lower levels are reset to a placeholder so children of an earlier pick do not stay
        ' behind.
        For i = Num + 1 To NUMCATS
            cmbCats(i).Items.Clear()
            cmbCats(i).Items.Add(New Categories("Select Category", -1))
            cmbCats(i).SelectedIndex = 0
        Next
        If Num = NUMCATS Then
        End If

        CatString = ""
        For i = 1 To NUMCATS
            ' Placeholder texts are skipped. With "Books", "Fiction" and four placeholders, this
            ' gives "Books>Fiction>", and the trailing ">" is cut next.
            If InStr(cmbCats(i).Text, "Select") <> 1 And InStr(cmbCats(i).Text, "No Categor") <> 1 Then
                CatString = CatString + cmbCats(i).Text + ">"
            End If
        Next i
        If CatString.Length > 0 Then CatString = Mid(CatString, 1, CatString.Length - 1)
        lblCategory.Text = CatString
        UpdateCategories(Num)

        Application.DoEvents()
        Updating = False
        ' Called after Updating is cleared, so the selection DoCats makes re-enters the handler
        ' for the next level.
        DoCats(Num)

    End Sub

    ''' <summary>
    ''' Records the picked item's id in CategoryID and the path in DalriRa.Category, then fills the
    ''' next combo with rows whose parentid is that id.
    ''' </summary>
    Private Function UpdateCategories(ByVal ThisCmb As Int32) As String

        Dim cat As Categories
        cat = CType(cmbCats(ThisCmb).SelectedItem, Categories)
        CategoryID = cat.catid
        Dim catname As String = cat.catname

        DalriRa.Category = CatString
        Dim rs As New ADODB.Recordset
        Try

            With rs
                ' Set up and execute the query to get data.
                .ActiveConnection = DalriRa.cnn
                .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
                Dim sSql As String = "Select * from Categories where (parentid=" & cat.catid.ToString & ")"


                .Open(sSql)
                ' With no children, the next combo gets one -1 entry whose text the path builder
                ' skips.
                If Not .EOF Then
                    cmbCats(ThisCmb + 1).Items.Clear()
                    Do While Not .EOF
                        cmbCats(ThisCmb + 1).Items.Add(New Categories(.Fields("Name").Value, .Fields("CategoryID").Value))
                        .MoveNext()
                    Loop
                    If PreviousCatCount > 1 Then
                        Dim i As Int32

                        Try
                            i = cmbCats(ThisCmb + 1).FindStringExact(Cats(ThisCmb))
                        Catch ex As Exception

                        End Try
                        If i > -1 Then
                            cmbCats(ThisCmb + 1).SelectedIndex = i
                        End If
                    End If
                    ' The combo is left at index 0 with its list open; a replayed choice is
                    ' applied afterwards by DoCats.
                    cmbCats(ThisCmb + 1).SelectedIndex = 0
                    cmbCats(ThisCmb + 1).DroppedDown = True
                Else
                    cmbCats(ThisCmb + 1).Items.Clear()
                    cmbCats(ThisCmb + 1).Items.Add(New Categories("No Categories at this level", -1))
                    cmbCats(ThisCmb + 1).SelectedIndex = 0
                End If
                .Close()
            End With
        Catch ex As Exception
            ' Close only if Open succeeded, so a failed query does not cause a second error here.
            If (rs.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then rs.Close()
        End Try
        Return catname
    End Function

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        setupcat1()
        ParsePreviousCategory()

    End Sub
    ''' <summary>
    ''' Continues the replay by one level. It stops at the last combo or when Cats has no entry for
    ''' this level; for example, with Cats = {"Books","Fiction"}, DoCats(1) selects "Fiction" in
    ''' combo 2.
    ''' </summary>
    Private Sub DoCats(ByVal ThisCmb As Int32)
        If ThisCmb = NUMCATS Then
            PreviousCat = False
            Exit Sub
        End If
        If Not Cats Is Nothing Then
            If UBound(Cats) < ThisCmb Then Exit Sub
        End If

        If PreviousCat Then
            If Not Cats(ThisCmb) = "" Then
                Dim i As Int32 = cmbCats(ThisCmb + 1).FindStringExact(Cats(ThisCmb))
                If i > -1 Then
                    ' The combo already sits at index 0, so it moves to 1 first and setting 0 then
                    ' becomes a real change that raises the event.
                    If i = 0 Then
                        Try
                            cmbCats(ThisCmb + 1).SelectedIndex = 1

                        Catch ex As Exception

                        End Try

                    End If
                    cmbCats(ThisCmb + 1).SelectedIndex = i
                    Exit Sub

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting the top-level match raises the handler and starts the chain. PreviousCatCount is
    ''' the upper bound, so "A&gt;B&gt;C" gives 2.
    ''' </summary>
    Private Sub ParsePreviousCategory()
        If Not PreviousListedCategoryString = "" Then
            Cats = PreviousListedCategoryString.Split(">")
            PreviousCat = True
            PreviousCatCount = UBound(Cats)
            If PreviousCatCount >= 0 Then
                Dim i As Int32 = cmbCats(1).FindStringExact(Cats(0))
                If i > -1 Then
                    cmbCats(1).SelectedIndex = i
                End If
            End If
        Else
            PreviousCat = False
            ' With no previous path, combo 1 goes back to its placeholder.
            cmbCats(1).SelectedIndex = 0

        End If
    End Sub
End Class
