' Builds an admin navigation tree and shows the matching editor in the right pane of a split
' container. LoadTreeView runs on form load and fills the tree with nodes whose Tag holds an
' AdminEntityType. Selecting a node raises AfterSelect, which casts that Tag and passes it to
' ShowEntityForm. ShowEntityForm records the choice, closes the form held in f_SubForm, then
' creates, parents, docks and shows the new one. The Charities case opens a modal dialog instead
' and leaves the embedded form as it was.
Imports eBay.Service.Core.Sdk
Imports System.Windows.Forms
Public Class frmAdminControl
    Public Context As ApiContext

    Private Sub LoadTreeView()
        tv1.Nodes.Clear()
        ' iParent holds the index returned by Nodes.Add, and child nodes go under
        ' tv1.Nodes(iParent), so each child block must follow its parent's Add. For example,
        ' Labels & Invoices lands at index 0 and gets two children. Feedback is 1, Charity Setup
        ' is 2, and Users is 3 with Add User and User Details under it.
        Dim iParent As Integer
        Dim node As TreeNode = New TreeNode
        node = New TreeNode
        node.Text = "Labels & Invoices"
        node.Name = "nodLabelsInvoices"
        ' Group headers carry NonSelected, which matches no Case in ShowEntityForm, so selecting
        ' one leaves the right pane unchanged.
        node.Tag = AdminEntityType.NonSelected
        iParent = tv1.Nodes.Add(node)
        node = New TreeNode
        node.Text = "Labels"
        node.Name = "nodLabels"
        node.Tag = AdminEntityType.Labels
        tv1.Nodes(iParent).Nodes.Add(node)
        node = New TreeNode
        node.Text = "Invoices"
        node.Name = "nodInvoices"
        node.Tag = AdminEntityType.Invoices
        tv1.Nodes(iParent).Nodes.Add(node)
        node = New TreeNode
        node.Text = "Feedback"
        node.Name = "nodFeedback"
        ' Feedback has no Case in ShowEntityForm, so selecting it only updates CurrentAdminEntity.
        node.Tag = AdminEntityType.Feedback
        iParent = tv1.Nodes.Add(node)

        node = New TreeNode
        node.Text = "Charity Setup"
        node.Name = "nodCharitySetup"
        node.Tag = AdminEntityType.Charities
        iParent = tv1.Nodes.Add(node)


        node = New TreeNode
        node.Text = "Users"
        node.Name = "nodUsers"
        node.Tag = AdminEntityType.NonSelected
        iParent = tv1.Nodes.Add(node)
        node = New TreeNode
        node.Text = "Add User"
        node.Name = "nodAddUser"
        node.Tag = AdminEntityType.Users
        tv1.Nodes(iParent).Nodes.Add(node)
        node = New TreeNode
        node.Text = "User Details"
        node.Name = "nodUserDetails"
        node.Tag = AdminEntityType.AddressInfo
        tv1.Nodes(iParent).Nodes.Add(node)
        node = New TreeNode
        node.Text = "Email Settings"
        node.Name = "nodEmailSettings"
        node.Tag = AdminEntityType.NonSelected
        iParent = tv1.Nodes.Add(node)
        node = New TreeNode
        node.Text = "Email Setup"
        node.Name = "nodEmailSettings"
        node.Tag = AdminEntityType.EmailSettings
        tv1.Nodes(iParent).Nodes.Add(node)
        node = New TreeNode
        node.Text = "Set Text"
        node.Name = "nodEmailSetText"
        node.Tag = AdminEntityType.EmailSetText
        tv1.Nodes(iParent).Nodes.Add(node)


        ' iParent still points at the Email Settings group, since nothing has been added at the
        ' top level since it. Email Automation therefore becomes that group's third child.
        node = New TreeNode
        node.Text = "Email Automation"
        node.Name = "nodEmailAutomation"
        node.Tag = AdminEntityType.EmailAutomation
        tv1.Nodes(iParent).Nodes.Add(node)


        node = New TreeNode
        node.Text = "Printers"
        node.Name = "nodPrinterSettings"
        node.Tag = AdminEntityType.Printers
        iParent = tv1.Nodes.Add(node)


        ' Expanding everything keeps every child node visible without the user opening each group.
        tv1.ExpandAll()

    End Sub



    Private Sub frmAdminControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadTreeView()
    End Sub

    Private Sub tv1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv1.AfterSelect
        Dim entity As AdminEntityType
        ' Every node built in LoadTreeView has an AdminEntityType in its Tag, so this cast
        ' succeeds for any node in the tree.
        entity = CType(e.Node.Tag, AdminEntityType)
        ShowEntityForm(entity)

    End Sub
    Private Sub ShowEntityForm(ByVal entity As AdminEntityType)
        ' This is assigned before the Select, so it changes even for entities that have no Case
        ' below.
        CurrentAdminEntity = entity
        Select Case entity
            Case AdminEntityType.Labels
                ' The previous sub-form is closed before the reference is replaced, so only one
                ' form is hosted in Panel2 at a time.
                f_SubForm.Close()

                f_SubForm = New sfrmLabels
                ' A top-level form cannot be given a parent control, so TopLevel must be False
                ' before Parent is set. Dock Fill then makes it fill the panel.
                f_SubForm.TopLevel = False
                f_SubForm.Parent = SplitContainer1.Panel2
                f_SubForm.Dock = DockStyle.Fill
                f_SubForm.Show()

                f_SubForm.Text = "Initialize"
            Case AdminEntityType.Invoices
                f_SubForm.Close()
                f_SubForm = New sfrmInvoices()
                f_SubForm.TopLevel = False
                f_SubForm.Parent = SplitContainer1.Panel2
                f_SubForm.Dock = DockStyle.Fill
                f_SubForm.Show()
                f_SubForm.Text = "Initialize"

            Case AdminEntityType.Stores
                f_SubForm.Close()
                f_SubForm = New sfrmStores()
                f_SubForm.TopLevel = False
                f_SubForm.Parent = SplitContainer1.Panel2
                f_SubForm.Dock = DockStyle.Fill
                f_SubForm.Show()
                f_SubForm.Text = "Initialize"
            Case AdminEntityType.Charities
                ' The charity editor is modal and is disposed by Using when it closes. f_SubForm
                ' is not touched, so the previous pane stays as it was.
                Using frm As New frmCharities
                    frm.ShowDialog()
                End Using
            Case AdminEntityType.Users
                f_SubForm.Close()
                f_SubForm = New sfrmUsers
                f_SubForm.TopLevel = False
                f_SubForm.Parent = SplitContainer1.Panel2
                f_SubForm.Dock = DockStyle.Fill
                f_SubForm.Show()
                f_SubForm.Text = "Initialize"
            Case AdminEntityType.AddressInfo
                f_SubForm.Close()
                f_SubForm = New sfrmUserDetails()
                f_SubForm.TopLevel = False
                f_SubForm.Parent = SplitContainer1.Panel2
                f_SubForm.Dock = DockStyle.Fill
                f_SubForm.Show()
                f_SubForm.Text = "Initialize"
            Case AdminEntityType.EmailSettings
                f_SubForm.Close()
                f_SubForm = New sfrmEmail()
                f_SubForm.TopLevel = False
                f_SubForm.Parent = SplitContainer1.Panel2
                f_SubForm.Dock = DockStyle.Fill
                f_SubForm.Show()
                f_SubForm.Text = "Initialize"
            Case AdminEntityType.EmailAutomation
                f_SubForm.Close()
                f_SubForm = New sfrmAutomatedEmails()
                f_SubForm.TopLevel = False
                f_SubForm.Parent = SplitContainer1.Panel2
                f_SubForm.Dock = DockStyle.Fill
                f_SubForm.Show()
                f_SubForm.Text = "Initialize"
            Case AdminEntityType.EmailSetText
                f_SubForm.Close()
                f_SubForm = New sfrmEmailSetText()
                f_SubForm.TopLevel = False
                f_SubForm.Parent = SplitContainer1.Panel2
                f_SubForm.Dock = DockStyle.Fill
                f_SubForm.Show()
                f_SubForm.Text = "Initialize"
            Case AdminEntityType.Printers
                f_SubForm.Close()
                f_SubForm = New sfrmPrinters()
                f_SubForm.TopLevel = False
                f_SubForm.Parent = SplitContainer1.Panel2
                f_SubForm.Dock = DockStyle.Fill
                f_SubForm.Show()
                f_SubForm.Text = "Initialize"

        End Select
    End Sub

    ''' <summary>
    ''' Starting with a blank Form means the first selection's Close call has an object to act on,
    ''' rather than Nothing.
    ''' </summary>
    Private WithEvents f_SubForm As New Form

End Class
