''' <summary>
''' User control that builds a tree of store categories from cStores.GetCategories. It starts with
''' the categories returned for parent 0 and recursively adds each node's children until a lookup
''' returns an empty list. Each node's Name holds the category ID and its Text holds the name.
''' Initialize fills the tree and expands every node. OK raises e_CategorySelected with the selected
''' node's ID and text, or raises e_Cancel when nothing is selected. Cancel always raises e_Cancel.
''' </summary>
Public Class ctlStores

    Dim c_stores As New cStores

    Public Event e_CategorySelected(ByVal CatId As Long, ByVal CatName As String)
    Public Event e_Cancel()

    Public Sub Initialize()
        FillTreeView()
    End Sub

    Private Sub FillTreeView()

        Dim CatAry As List(Of cStores.CatType)
        CatAry = c_stores.GetCategories(0)

        Dim catGroup As cStores.CatType
        For Each catGroup In CatAry
            Dim Node1 As New TreeNode
            Node1.Text = catGroup.CategoryName
            Node1.Name = catGroup.CategoryId
            Dim idx As Integer = tv1.Nodes.Add(Node1)
            AddChildren(Node1)
        Next
        tv1.ExpandAll()

    End Sub
    Private Sub AddChildren(ByVal _parent As TreeNode)
        Dim CatAry As List(Of cStores.CatType)
        CatAry = c_stores.GetCategories(_parent.Name)

        Dim catt As cStores.CatType
        For Each catt In CatAry
            Dim Node1 As New TreeNode
            Node1.Text = catt.CategoryName
            Node1.Name = catt.CategoryId
            _parent.Nodes.Add(Node1)
            AddChildren(Node1)
        Next


    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If tv1.SelectedNode IsNot Nothing Then
            RaiseEvent e_CategorySelected(tv1.SelectedNode.Name, tv1.SelectedNode.Text)
            Exit Sub
        Else
            RaiseEvent e_Cancel()
        End If


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        RaiseEvent e_Cancel()

    End Sub
End Class
