' Declares the state of a pane derived from GenericPane that works with a RatioEntity. The state
' includes a Janus command manager with its commands, rebars and command bar, plus panels, labels,
' combo boxes, numeric and edit boxes, group boxes, a check box and error-display components.
' Private fields hold the ratio, its parent ItemEntity, an owner, a package type list, a currency
' and several Boolean flags. The constructor builds the controls through InitializeComponent, and
' Dispose releases the components container before handing off to the base pane.
Option Explicit On
Option Strict On

Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.Common.DrawingResources

Namespace Forms.Panes
Partial Public Class MasterCartonRatioPane
    Inherits GenericPane

#Region " Member Fields "

#Region " Components "

    ''' <summary>
    ''' Container that Dispose releases when disposing is True; it may be Nothing, which the check
    ''' in Dispose allows for.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend WithEvents lets code in the same assembly reach these controls and lets Handles
    ''' clauses bind to their events; assigning a new object to one of these fields moves the bound
    ''' handlers to that object.
    ''' </summary>
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents UiCommandBar1 As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RatioLabel As System.Windows.Forms.Label
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents LabelPackageType As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents PackageTypeCombo As Obtavo.Windows.Forms.ComboBox
    ''' <summary>
    ''' These size and weight boxes use NumericBoxControl, while the generic price boxes further
    ''' down are Janus NumericEditBox, so the two groups are declared with different types and are
    ''' not interchangeable.
    ''' </summary>
    Friend WithEvents TotalCartonSizeNumEditBox As Obtavo.Windows.Forms.NumericBoxControl
    Friend WithEvents WidthNumericEditBox As Obtavo.Windows.Forms.NumericBoxControl
    Friend WithEvents DepthNumericEditBox As Obtavo.Windows.Forms.NumericBoxControl
    Friend WithEvents HeightNumericEditBox As Obtavo.Windows.Forms.NumericBoxControl
    Friend WithEvents TotalCartonSizeCFEditBox As Obtavo.Windows.Forms.NumericBoxControl
    Friend WithEvents CUINLabel As System.Windows.Forms.Label
    Friend WithEvents TotalSizeLabel As System.Windows.Forms.Label
    Friend WithEvents CUFTLabel As System.Windows.Forms.Label
    Friend WithEvents LabelSizeH As System.Windows.Forms.Label
    Friend WithEvents WeightLable As System.Windows.Forms.Label
    Friend WithEvents SizeLable As System.Windows.Forms.Label
    Friend WithEvents WeightUnitsComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents UiComboBoxMeasurmentUnits As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelWeightUnits As System.Windows.Forms.Label
    Friend WithEvents LabelMeasurmentUnits As System.Windows.Forms.Label
    Friend WithEvents WeightNumericEditBox As Obtavo.Windows.Forms.NumericBoxControl
    Friend WithEvents DescriptionEditBox As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents RatioNumericBox As Obtavo.Windows.Forms.NumericBoxControl
    Friend WithEvents MessageEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents RatioDefinitionGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GenericPricesGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GenericSellPriceNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents GenericBuyPriceNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GenericCurrencyComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents DefaultCheckBox As Janus.Windows.EditControls.UICheckBox
#End Region

#Region " Other Fields "
    ''' <summary>
    ''' Nothing until something assigns it, so any code reading the ratio must allow for that case.
    ''' </summary>
    Private _MasterCarton As RatioEntity
    ''' <summary>
    ''' _FieldsEnabled, _AllowEditRatio, _ActiveRatio and _FinancialEnabled start False, so a new
    ''' pane begins with each of these flags off.
    ''' </summary>
    Private _FieldsEnabled As Boolean = False
    Private _ParentItem As ItemEntity
    Private _AllowEditRatio As Boolean = False
    Private _PackageList As PackageTypeEntityCollection
    ''' <summary>
    ''' The only string field with a default value; it starts as "Carton" rather than Nothing.
    ''' </summary>
    Private _ComboText As String = "Carton"
    ''' <summary>
    ''' No initializer, so the language default of False applies, matching the explicit False on the
    ''' other flags.
    ''' </summary>
    Private _TotalCartonSizeIsUserDefined As Boolean
    Private _ActiveRatio As Boolean = False
    ''' <summary>
    ''' Like _ParentItem, _PackageList and _MasterCarton, the owner and generic currency start as
    ''' Nothing.
    ''' </summary>
    Private _Owner As OwnerEntity
    Private _GenericCurrency As CurrencyEntity
    Private _FinancialEnabled As Boolean = False
#End Region

#End Region

    ''' <summary>
    ''' Field initializers run before InitializeComponent, so the flag defaults and _ComboText are
    ''' already set when the controls are created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where other managed objects may already be
        ' finalized, so the container is disposed only on an explicit Dispose call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not disposing is True so GenericPane can release its own resources; it
        ' comes last so the components are disposed before the base class tears down.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
