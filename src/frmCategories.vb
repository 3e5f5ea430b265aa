''' <summary>
''' Lets the user pick a category from a tree of up to six levels in the Categories table, using six
''' cascading combo boxes, Cat1 to Cat6. Loading runs on the first Timer1 tick: Cat1 is filled with
''' level-1 rows, then a saved path in PreviousListedCategoryString is split on '&gt;' and matched
''' name by name. Choosing an item at one level clears every lower box, writes its ID and
''' '&gt;'-joined path into the shared CategoryID and Category values, and fills the next box with
''' its children. Selecting an entry in code raises the same handler, so one selection in Cat1 can
''' walk a whole saved path.
''' </summary>
Public Class frmCategories
    ''' <summary>
    ''' Path for the current selection, with names joined by '&gt;', which is copied into Category
    ''' and lblCategory.
    ''' </summary>
    Dim CatString As String
    ''' <summary>
    ''' Names of the saved path, one per level; Cats(k) is matched against the items of the box one
    ''' level below Cat k, so Cats(0) goes with Cat1.
    ''' </summary>
    Private Cats() As String
    Dim PreviousCat As Boolean = False
    ''' <summary>
    ''' Number of names in the saved path while it is being replayed, 0 otherwise; each handler
    ''' looks up Cats(n) only when this exceeds n, which also keeps the index inside Cats.
    ''' </summary>
    Dim PreviousCatCount As Integer = 0
    ''' <summary>
    ''' CategoryID and Category as they were when the form loaded, kept so Cancel can restore them
    ''' after the handlers have overwritten them.
    ''' </summary>
    Dim SavedCategoryID As Object
    Dim SavedCategory As String

    Private Sub frmCategories_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      
        SavedCategoryID = CategoryID
        SavedCategory = Category
        Me.Show()

        ' Filling the boxes waits for the first tick, about 100 ms after the form is shown,
        ' instead of running inside Load.
        Timer1.Interval = 100
        Timer1.Enabled = True

    End Sub
    ''' <summary>
    ''' Fills Cat1 with each level-1 row as a Categories item holding name and ID, and clears the
    ''' shared selection, so OK before any pick leaves CategoryID 0 and Category empty.
    ''' </summary>
    Private Sub setupcat1()
        Dim rst As New ADODB.Recordset
        rst.ActiveConnection = cnn
        rst.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        CategoryID = 0
        Category = ""
        Dim strSQL As String = "Select * from Categories where (categories.level=1)"
        rst.Open(strSQL)
        While rst.EOF = False
            If rst.Fields("Level").Value = 1 Then
                Me.Cat1.Items.Add(New Categories(rst.Fields("Name").Value, rst.Fields("CategoryID").Value))
            End If
            rst.MoveNext()
        End While
        Me.Cat1.SelectedItem = 0
        Me.Cat1.Text = "Select Main Category"
        ' Opens the list so the user can choose at once; a replayed saved path closes it again.
        Me.Cat1.DroppedDown = True
        rst.Close()

    End Sub

  
    ''' <summary>
    ''' Handles a pick in Cat1, made either by the user or by ParsePreviousCategory. Unlike the
    ''' lower levels it listens for SelectedValueChanged, exits when nothing is selected and shows
    ''' errors in a message box.
    ''' </summary>
    Private Sub Cat1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cat1.SelectedValueChanged
        If Me.Cat1.SelectedItem Is Nothing Then Exit Sub
        Try
            ' Every lower level is cleared first, so no child of the previous parent stays
            ' selectable.
            Me.Cat2.Items.Clear()
            Me.Cat2.Text = "Select Secondary Category"
            Me.Cat3.Items.Clear()
            Me.Cat3.Text = "Select 3rd Level Category"
            Me.Cat4.Items.Clear()
            Me.Cat4.Text = "Select 4th Level Category"
            Me.Cat5.Items.Clear()
            Me.Cat5.Text = "Select 5th Level Category"

            Me.Cat6.Items.Clear()
            Me.Cat6.Text = "Select 6th Level Category"
            Dim currentcat As Categories = Me.Cat1.SelectedItem

            ' At level 1 the path is just the item's name.
            CategoryID = currentcat.catid
            CatString = currentcat.catname
            Category = CatString
            lblCategory.Text = CatString
            Dim rst As New ADODB.Recordset
            rst.ActiveConnection = cnn
            rst.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            ' Children are the rows whose parentid equals the chosen ID; their level column is not
            ' checked.
            Dim strSQL As String = "Select * from Categories where (parentid=" & currentcat.catid.ToString & ")"
            rst.Open(strSQL)
            If rst.EOF = False Then
                Do Until rst.EOF = True
                    Me.Cat2.Items.Add(New Categories(rst.Fields("Name").Value, rst.Fields("CategoryID").Value))
                    rst.MoveNext()
                Loop
                ' While a path is replayed, a saved 'Books>Fiction>Crime' gives PreviousCatCount
                ' 3, so Cats(1), 'Fiction', is looked up here.
                If PreviousCatCount > 1 Then
                    Dim i As Integer = Cat2.FindStringExact(Cats(1))
                    ' Setting SelectedIndex raises Cat2's handler, which continues the cascade.
                    ' PreviousCatCount is reset once the saved path has been applied, so a later
                    ' manual pick higher up does not try the saved name here.
                    If i > -1 Then Cat2.SelectedIndex = i
                End If
                ' With no match, or no replay, Cat2 stays unselected and its list is dropped down
                ' with a prompt.
                If Cat2.SelectedIndex = -1 Then
                    Me.Cat2.SelectedItem = 0
                    Me.Cat2.DroppedDown = True
                    Me.Cat2.Text = "Select 2nd Level Category"
                End If
            Else
                ' The chosen item has no children, so it is the final category, and CategoryID and
                ' Category already hold it.
                Me.Cat2.Text = "No Categories at this level"
            End If
            rst.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Level-2 step, which Cat3 to Cat5 repeat one level down. The path prefix is read from the
    ''' Text of the boxes above, which show their selected names, so Cat1 'Books' plus 'Fiction'
    ''' gives 'Books&gt;Fiction'.
    ''' </summary>
    Private Sub Cat2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cat2.SelectedIndexChanged
        Try
            Me.Cat3.Items.Clear()
            Me.Cat3.Text = "Select 3rd Level Category"
            Me.Cat4.Items.Clear()
            Me.Cat4.Text = "Select 4th Level Category"
            Me.Cat5.Items.Clear()
            Me.Cat5.Text = "Select 5th Level Category"
            Me.Cat6.Items.Clear()
            Me.Cat6.Text = "Select 6th Level Category"
            ' If Cat2 has no selected item, reading catname fails, and the empty Catch ends the
            ' handler after the lower boxes are cleared but before the shared values change.
            Dim currentcat As Categories = Me.Cat2.SelectedItem
            CatString = Cat1.Text & ">" & currentcat.catname
            CategoryID = currentcat.catid
            Category = CatString
            lblCategory.Text = CatString
            Dim rst As New ADODB.Recordset
            rst.ActiveConnection = cnn
            rst.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            Dim strSQL As String = "Select * from Categories where (parentid=" & currentcat.catid.ToString & ")"
            rst.Open(strSQL)
            If rst.EOF = False Then
                Do Until rst.EOF = True
                    Me.Cat3.Items.Add(New Categories(rst.Fields("Name").Value, rst.Fields("CategoryID").Value))
                    rst.MoveNext()
                Loop
                ' Replay goes on only if the saved path has a third name; with
                ' 'Books>Fiction>Crime', Cats(2), 'Crime', is found here and Cat3's handler runs
                ' next.
                If PreviousCatCount > 2 Then
                    Dim i As Integer = Cat3.FindStringExact(Cats(2))
                    If i > -1 Then Cat3.SelectedIndex = i
                End If
                If Cat3.SelectedIndex = -1 Then
                    Me.Cat3.SelectedItem = 0
                    Me.Cat3.DroppedDown = True
                    Me.Cat3.Text = "Select 3rd Level Category"
                End If
            Else
                Me.Cat3.Text = "No Categories at this level"
            End If
            rst.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Level-3 step: records the three-name path and fills Cat4 with the children of the Cat3 item.
    ''' </summary>
    Private Sub Cat3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cat3.SelectedIndexChanged
        Try
            Me.Cat4.Items.Clear()
            Me.Cat4.Text = "Select 4th Level Category"
            Me.Cat5.Items.Clear()
            Me.Cat5.Text = "Select 5th Level Category"
            Me.Cat6.Items.Clear()
            Me.Cat6.Text = "Select 6th Level Category"
            Dim currentcat As Categories = Me.Cat3.SelectedItem
            CatString = Cat1.Text & ">" & Cat2.Text & ">" & currentcat.catname
            CategoryID = currentcat.catid
            Category = CatString
            lblCategory.Text = CatString
            Dim rst As New ADODB.Recordset
            rst.ActiveConnection = cnn
            rst.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            Dim strSQL As String = "Select * from Categories where (parentid=" & currentcat.catid.ToString & ")"
            rst.Open(strSQL)
            If rst.EOF = False Then
                Do Until rst.EOF = True
                    Me.Cat4.Items.Add(New Categories(rst.Fields("Name").Value, rst.Fields("CategoryID").Value))
                    rst.MoveNext()
                Loop
                ' For a three-name path PreviousCatCount is 3, so replay stops here and Cat4 is
                ' left open for the user.
                If PreviousCatCount > 3 Then
                    Dim i As Integer = Cat4.FindStringExact(Cats(3))
                    If i > -1 Then Cat4.SelectedIndex = i
                End If
                If Cat4.SelectedIndex = -1 Then
                    Me.Cat4.SelectedItem = 0
                    Me.Cat4.DroppedDown = True
                    Me.Cat4.Text = "Select 4th Level Category"
                End If
            Else
                Me.Cat4.Text = "No Categories at this level"
            End If
            rst.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Level-4 step: same pattern, filling Cat5 with the children of the Cat4 item.
    ''' </summary>
    Private Sub Cat4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cat4.SelectedIndexChanged
        Try
            Me.Cat5.Items.Clear()
            Me.Cat5.Text = "Select 5th Level Category"
            Me.Cat6.Items.Clear()
            Me.Cat6.Text = "Select 6th Level Category"
            Dim currentcat As Categories = Me.Cat4.SelectedItem
            CatString = Cat1.Text & ">" & Cat2.Text & ">" & Cat3.Text & ">" & currentcat.catname
            CategoryID = currentcat.catid
            Category = CatString
            lblCategory.Text = CatString
            Dim rst As New ADODB.Recordset
            rst.ActiveConnection = cnn
            rst.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            Dim strSQL As String = "Select * from Categories where (parentid=" & currentcat.catid.ToString & ")"
            rst.Open(strSQL)
            If rst.EOF = False Then
                Do Until rst.EOF = True
                    Me.Cat5.Items.Add(New Categories(rst.Fields("Name").Value, rst.Fields("CategoryID").Value))
                    rst.MoveNext()
                Loop
                If PreviousCatCount > 4 Then
                    Dim i As Integer = Cat5.FindStringExact(Cats(4))
                    If i > -1 Then Cat5.SelectedIndex = i
                End If
                If Cat5.SelectedIndex = -1 Then
                    Me.Cat5.SelectedItem = 0
                    Me.Cat5.DroppedDown = True
                    Me.Cat5.Text = "Select 5th Level Category"
                End If
            Else
                Me.Cat5.Text = "No Categories at this level"
            End If
            rst.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Level-5 step, filling Cat6, the deepest box.
    ''' </summary>
    Private Sub Cat5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cat5.SelectedIndexChanged
        Try
            Me.Cat6.Items.Clear()
            Me.Cat6.Text = "Select 6th Level Category"
            Dim currentcat As Categories = Me.Cat5.SelectedItem
            CatString = Cat1.Text & ">" & Cat2.Text & ">" & Cat3.Text & ">" & Cat4.Text & ">" & currentcat.catname
            CategoryID = currentcat.catid
            Category = CatString
            lblCategory.Text = CatString
            Dim rst As New ADODB.Recordset
            rst.ActiveConnection = cnn
            rst.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            Dim strSQL As String = "Select * from Categories where (parentid=" & currentcat.catid.ToString & ")"
            rst.Open(strSQL)
            If rst.EOF = False Then
                Do Until rst.EOF = True
                    Me.Cat6.Items.Add(New Categories(rst.Fields("Name").Value, rst.Fields("CategoryID").Value))
                    rst.MoveNext()
                Loop
                ' Cats(5) is the sixth name and the last one any box can match; names past the
                ' sixth in a saved path are not used.
                If PreviousCatCount > 5 Then
                    Dim i As Integer = Cat6.FindStringExact(Cats(5))
                    If i > -1 Then Cat6.SelectedIndex = i
                End If
                If Cat6.SelectedIndex = -1 Then
                    Me.Cat6.SelectedItem = 0
                    Me.Cat6.DroppedDown = True
                    Me.Cat6.Text = "Select 6th Level Category"
                End If
            Else
                Me.Cat6.Text = "No Categories at this level"
            End If
            rst.Close()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Deepest level: there is no further box to fill, so only the ID and the six-name path are
    ''' recorded.
    ''' </summary>
    Private Sub Cat6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cat6.SelectedIndexChanged
        Try
            Dim currentcat As Categories = Me.Cat6.SelectedItem
            CategoryID = currentcat.catid
            CatString = Cat1.Text & ">" & Cat2.Text & ">" & Cat3.Text & ">" & Cat4.Text & ">" & Cat5.Text & ">" & currentcat.catname
            Category = CatString
            lblCategory.Text = CatString
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Closes without touching CategoryID or Category, which keep whatever the last handler wrote.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Restores the values held before the form loaded, then closes the form.
    ''' </summary>
    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        CategoryID = SavedCategoryID
        Category = SavedCategory
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs once, because the timer is disabled first; a second run would add Cat1's items again,
    ''' since setupcat1 does not clear them.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        setupcat1()
        ' Must follow setupcat1, because the saved names are matched against the items just added
        ' to Cat1.
        ParsePreviousCategory()
    End Sub
    ''' <summary>
    ''' Replays a saved path by selecting matching names level by level. Only Cat1 is set here; each
    ''' selection raises the next level's handler, which reads Cats and PreviousCatCount.
    ''' </summary>
    Private Sub ParsePreviousCategory()
        If PreviousListedCategoryString <> "" Then
            Cats = PreviousListedCategoryString.Split(New Char() {">"c})
            PreviousCat = True
            ' UBound gives the last index, so a path of three names gives a count of 3.
            PreviousCatCount = UBound(Cats) + 1
            If PreviousCatCount > 0 Then
                Dim i As Integer = Cat1.FindStringExact(Cats(0))
                ' In a single-line If, both statements after Then run only on a match; the list
                ' opened by setupcat1 is closed, and the whole cascade has finished before this
                ' line returns.
                If i > -1 Then Cat1.SelectedIndex = i : Cat1.DroppedDown = False
            End If
            PreviousCatCount = 0
            
        Else
            ' With no saved path, Cat1 stays open with its prompt.
            PreviousCat = False
        End If

    End Sub
End Class
