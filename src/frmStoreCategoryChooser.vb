''' <summary>
''' Picks one category of the seller's store from the tree of ctlStores. p_StoreCategory stays -1,
''' the value for no store category, unless a category is chosen.
''' </summary>
Public Class frmStoreCategoryChooser
    Private m_StoreCategory As Long = -1
    Private m_StoreCatName As String = ""

    Public Property p_StoreCategory() As Long
        Get
            Return m_StoreCategory
        End Get
        Set(ByVal value As Long)
            m_StoreCategory = value
        End Set
    End Property

    Public Property p_StoreCatName() As String
        Get
            Return m_StoreCatName
        End Get
        Set(ByVal value As String)
            m_StoreCatName = value
        End Set
    End Property

    Private Sub frmStoreCategoryChooser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
        CtlStores1.Initialize()
    End Sub

    Private Sub CtlStores1_e_CategorySelected(ByVal CatId As Long, ByVal CatName As String) Handles CtlStores1.e_CategorySelected
        m_StoreCategory = CatId
        m_StoreCatName = CatName
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub CtlStores1_e_Cancel() Handles CtlStores1.e_Cancel
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
End Class
