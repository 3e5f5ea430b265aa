''' <summary>
''' Picks the international ship-to locations of one shipping option. Set Context and
''' initializationString (the locations joined by commas, "" for none), then call initialise
''' before ShowDialog; after OK, returnString and returnCollection hold the choice.
''' </summary>
Public Class frmShipToLocationsMini
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Public initializationString As String = ""
    Public returnString As String = ""
    Public returnCollection As eBay.Service.Core.Soap.StringCollection

    ''' <summary>
    ''' Loads the boxes of the context's site and ticks the locations of initializationString.
    ''' </summary>
    Public Sub initialise()
        CtlShipToLocationsMini1.Context = Context
        CtlShipToLocationsMini1.p_SiteId = Context.Site
        CtlShipToLocationsMini1.Initialize()
        If initializationString <> "" Then CtlShipToLocationsMini1.FillInitialValuesFromString(initializationString)
    End Sub

    Private Sub frmShipToLocationsMini_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        returnString = CtlShipToLocationsMini1.ReturnValuesAsString
        returnCollection = CtlShipToLocationsMini1.ReturnValuesAsCollection
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub
End Class
