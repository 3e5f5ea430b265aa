' Declares the controls of a Windows form as WithEvents fields, in three near-identical groups of
' radio buttons, combo boxes, text boxes, check boxes and date pickers, plus one cFieldFiller
' instance per form. The constructor must run InitializeComponent before any of these fields are
' used. Dispose releases the designer's component container and then hands off to the base Form.
Imports XPTable.Models
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProAutomation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a WithEvents field wires up any Handles clauses for that control, so each field
    ''' stays Nothing, with no handlers attached, until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents ra4bRelistAtSpecificTime As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cb4intRelistNumHours As System.Windows.Forms.ComboBox
    Friend WithEvents cb4intRelistNumDays As System.Windows.Forms.ComboBox
    Friend WithEvents ra4bRelistAfterAPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents ra4bRelistImmediatelyIfItemDoesNotSell As System.Windows.Forms.RadioButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents dt4tStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ch4bAddBestOffer As System.Windows.Forms.CheckBox
    Friend WithEvents ch4bFeaturedPlus As System.Windows.Forms.CheckBox
    Friend WithEvents ch4bHighlight As System.Windows.Forms.CheckBox
    Friend WithEvents ch4bBorder As System.Windows.Forms.CheckBox
    Friend WithEvents ch4bBold As System.Windows.Forms.CheckBox
    Friend WithEvents cb4intDuration As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents tn4intQuantity As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblCurrencyString As System.Windows.Forms.Label
    Friend WithEvents td4decBINPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tx4nvRuleName As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents tn4intNumTimesToRelist As System.Windows.Forms.TextBox
    Friend WithEvents ch4bGallery As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The controls numbered 5 below repeat the radio-button, combo-box, date-picker and check-box
    ''' set numbered 4, so changes to one group usually have to be matched in the other groups.
    ''' </summary>
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents grpRLSTNoSale As System.Windows.Forms.GroupBox
    Friend WithEvents ra5bRelistAtSpecificTime As System.Windows.Forms.RadioButton
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cb5intRelistNumHours As System.Windows.Forms.ComboBox
    Friend WithEvents cb5intRelistNumDays As System.Windows.Forms.ComboBox
    Friend WithEvents ra5bRelistAfterAPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents ra5bRelistImmediatelyIfItemDoesNotSell As System.Windows.Forms.RadioButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents tx5nvRuleName As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents dt5tStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ch5bAddBestOffer As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This group adds an inventory-level text box and a check box alongside the same relist
    ''' controls and start-time picker seen in the earlier groups.
    ''' </summary>
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents grpRLSTSaleOrNot As System.Windows.Forms.GroupBox
    Friend WithEvents tx6nvRuleName As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents tn6intInventoryLevel As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ch6bDisableRuleOnInventoryLevel As System.Windows.Forms.CheckBox
    Friend WithEvents ra6bRelistAtSpecificTime As System.Windows.Forms.RadioButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cb6intRelistNumHours As System.Windows.Forms.ComboBox
    Friend WithEvents cb6intRelistNumDays As System.Windows.Forms.ComboBox
    Friend WithEvents ra6bRelistAfterAPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents ra6bRelistImmediatelyIfItemDoesNotSell As System.Windows.Forms.RadioButton
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents dt6tStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label

    ''' <summary>
    ''' Created as soon as the form is built, before the constructor body runs, so it exists even if
    ''' InitializeComponent fails.
    ''' </summary>
    Private c_FF As New cFieldFiller
    ''' <summary>
    ''' Starts as Nothing and is not assigned anywhere in this code, so any reader must expect
    ''' Nothing.
    ''' </summary>
    Private RuleControl As TextBox

    ''' <summary>
    ''' InitializeComponent creates and assigns every control field. Code added here must come after
    ''' that call, or it will see Nothing in those fields.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form still disposes its window handle and child controls
        ' even if disposing the container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects are
            ' left alone. components can also be Nothing when the designer created no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Must run on both paths and pass the same flag through, so that the base Form can
            ' choose between managed and unmanaged cleanup.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
