Partial Class FrmAddTemplateItem
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents CtlShipToLocations As DalriRa.ctlShipToLocations
    Friend WithEvents CtlShipping1 As DalriRa.ctlShipping
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tabCtlPaymentPolicies As System.Windows.Forms.TabControl
    Friend WithEvents tabPaymentShipping As System.Windows.Forms.TabPage
    Friend WithEvents tabPolicies As System.Windows.Forms.TabPage
    Friend WithEvents tabCtlListingType As System.Windows.Forms.TabControl
    Friend WithEvents tabMultiPics As System.Windows.Forms.TabPage
    Friend WithEvents tabMultiItems As System.Windows.Forms.TabPage
    Friend WithEvents tabFreeEdit As System.Windows.Forms.TabPage
    Friend WithEvents chkMultiPicsVideo As System.Windows.Forms.CheckBox
    Friend WithEvents lblMultiPicsVideoFilename As System.Windows.Forms.Label
    Friend WithEvents lblMultiItemsVideoFilename As System.Windows.Forms.Label
    Friend WithEvents chkMultiItemsUseVideo As System.Windows.Forms.CheckBox
    Friend WithEvents lblCurrencyString0 As System.Windows.Forms.Label
    Friend WithEvents lblCurrencyString2 As System.Windows.Forms.Label
    Friend WithEvents lblCurrencyString1 As System.Windows.Forms.Label
    Friend WithEvents radStoresFixedPrice As System.Windows.Forms.RadioButton
    Friend WithEvents btnStoresCatChange As System.Windows.Forms.Button
    Friend WithEvents lblStoresCategory As System.Windows.Forms.Label
    Friend WithEvents lblStoreCat As System.Windows.Forms.Label
    Friend WithEvents btnRotate As System.Windows.Forms.Button
End Class
