' A designer-generated part of a shipping user control that declares its input fields: package
' depth, length and width, pounds and ounces, handling cost, package type and originating
' postcode. It also declares three international locations with extra costs for each, three
' domestic extra costs, an irregular-package checkbox and imperial or metric choices, plus a
' public eBay ApiContext and a startup flag.
Imports KFTP
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Service
Imports eBay.Service.Util
Imports eBay.Service.Call
Imports eBay.Service.Core.Soap

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlShipping
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers declared with Handles clauses bind to these controls.
    ''' </summary>
    Friend WithEvents txtCalcD As System.Windows.Forms.TextBox
    Friend WithEvents txtCalcL As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtCalcW As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chkCalcShipIrregular As System.Windows.Forms.CheckBox
    Friend WithEvents txtCalcHandlingCost As System.Windows.Forms.TextBox
    Friend WithEvents txtCalcOzs As System.Windows.Forms.TextBox
    Friend WithEvents txtCalcLbs As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtCalcPackageType As System.Windows.Forms.TextBox
    Friend WithEvents txtOriginatingPostcode As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cboPackageType As System.Windows.Forms.ComboBox
    Friend WithEvents cboIntLocation3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboIntLocation2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboIntLocation1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtAddCost2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddCost1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddCost3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIntAddCost2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIntAddCost1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIntAddCost3 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents radImperial As System.Windows.Forms.RadioButton
    Friend WithEvents radMetric As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' This part never assigns the context, so it stays Nothing until set from outside.
    ''' </summary>
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Starts True, and nothing in this part clears it.
    ''' </summary>
    Dim startingup As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' With disposing False the call comes from finalization, where managed objects must not be
        ' touched, and components may be Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the control's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
