' Holds the declarations for a report pane built on GenericPane: constants for selection indexes,
' filter and pricing label prefixes and the report name, then the designer-managed controls and
' the state behind the filter, date-range and pricing choices. The constructor builds the controls
' through InitializeComponent, and Dispose tears down the designer container before handing off to
' the base class. Every collection field starts as Nothing except _PricesData and
' _CurrClickedCommand, which are created along with the instance.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports WMSmart.WMSmartErrorHandler


Namespace Forms.Panes

    Partial Public Class InventoryReportMonthlyVolumePane
        Inherits GenericPane

#Region "Constant and Variables"


        ''' <summary>
        ''' A ComboBox SelectedIndex of 0 picks the first entry, while -1 clears the selection so no
        ''' item is shown.
        ''' </summary>
        Private Const SELECTED_INDEX As Integer = 0
        Private Const UNSELECTED_INDEX As Integer = -1

        'Filters strings
        Private Const FILTER_ITEM As String = "Item: "
        ''' <summary>
        ''' Each prefix ends in a colon and a space, so a selected value can follow it directly on
        ''' one readable line.
        ''' </summary>
        Private Const FILTER_LOCATION As String = "Location: "
        Private Const FILTER_MANUFACTURER As String = "Manufacturer: "
        Private Const FILTER_PACKAGETYPE As String = "Package Type: "
        Private Const FILTER_CONDITION As String = "Condition: "
        Private Const FILTER_RATIO As String = "Ratio: "
        Private Const FILTER_COLOR As String = "Color: "
        Private Const FILTER_DATE As String = "Date: "

        ''' <summary>
        ''' Pricing prefixes use the same colon-and-space form as the filter prefixes above.
        ''' </summary>
        Private Const FILTER_PRICE As String = "Price: "
        Private Const FILTER_MIN_CHARGE As String = "Minimum Charge: "
        Private Const FILTER_MAX_CHARGE As String = "Maximum Charge: "
        Private Const FILTER_DISCOUNT As String = "Discount: "
        ''' <summary>
        ''' Kept as text rather than a number, so any arithmetic on it needs a conversion first, and
        ''' that conversion depends on the current culture's decimal separator.
        ''' </summary>
        Private Const DEFAULT_PRICE As String = "0.10"

        ''' <summary>
        ''' WithEvents means any handler with a matching Handles clause is attached when the field
        ''' is assigned and detached if it is reassigned, which applies to every control declared
        ''' this way.
        ''' </summary>
        Friend WithEvents FocusTimer As System.Windows.Forms.Timer
        Friend WithEvents Label7 As System.Windows.Forms.Label
        Friend WithEvents EditBox1 As Janus.Windows.GridEX.EditControls.EditBox
        Private Const REPORT_NAME As String = "Volume Report"
        ''' <summary>
        ''' The designer creates this container only when it needs one, which is why Dispose checks
        ''' it for Nothing.
        ''' </summary>
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        '''  Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Managed components are released only when disposing is True, because during finalization
        ''' they may already be collected. The base call runs last in every case so GenericPane
        ''' still cleans up its own resources.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Not (components Is Nothing) Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' Several command and MessageSummary fields share a base name with a numeric suffix, and
        ''' each suffix names a separate instance.
        ''' </summary>
        Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
        Friend WithEvents CommandPrint As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents MainTextBoxValidator As TextBoxValidator
        Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents MainCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
        Friend WithEvents CommandMailReport As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents MainPanel As System.Windows.Forms.Panel
        Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandPrint1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents PriceEditBox As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents Label6 As System.Windows.Forms.Label
        Friend WithEvents DiscountEditBox As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents MaxPriceEditBox As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents MinPriceEditBox As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents Label5 As System.Windows.Forms.Label
        Friend WithEvents Label4 As System.Windows.Forms.Label
        Friend WithEvents Label2 As System.Windows.Forms.Label
        Friend WithEvents ItemsMultiColumnCombo As ComboBox
        Friend WithEvents EndDateCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
        Friend WithEvents StartDateCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
        Friend WithEvents ColorComboBox As ComboBox
        Friend WithEvents RatioComboBox As ComboBox
        Friend WithEvents ConditionTypeComboBox As ComboBox
        Friend WithEvents PackageTypeComboBox As ComboBox
        Friend WithEvents ManufacturerComboBox As ComboBox
        Friend WithEvents LocationComboBox As ComboBox
        Friend WithEvents LocationLabel As System.Windows.Forms.Label
        Friend WithEvents Label1 As System.Windows.Forms.Label
        Friend WithEvents ColorLabel As System.Windows.Forms.Label
        Friend WithEvents Label3 As System.Windows.Forms.Label
        Friend WithEvents StartDateLabel As System.Windows.Forms.Label
        Friend WithEvents EndDateLabel As System.Windows.Forms.Label
        Friend WithEvents ItemsLabel As System.Windows.Forms.Label
        Friend WithEvents ManufacturerLabel As System.Windows.Forms.Label
        Friend WithEvents ConditionTypeLabel As System.Windows.Forms.Label
        Friend WithEvents PackageTypeLabel As System.Windows.Forms.Label
        ''' <summary>
        ''' Two radio buttons, one for items and one for manufacturers.
        ''' </summary>
        Friend WithEvents ItemRadioButton As Janus.Windows.EditControls.UIRadioButton
        Friend WithEvents ManufacturerRadioButton As Janus.Windows.EditControls.UIRadioButton
        Friend WithEvents MainErrorBox As MessageSummary
        Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
        Friend WithEvents ContentPanel As System.Windows.Forms.Panel
        Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
        Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
        Friend WithEvents MainErrorBox1 As MessageSummary
        Friend WithEvents MessageSummary1 As MessageSummary
        Friend WithEvents MessageSummary2 As MessageSummary
        Friend WithEvents MessageSummary3 As MessageSummary
        Friend WithEvents DisplayOptionsGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents FiltersGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents PricingGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents PreDefinedDatesComboBox As ComboBox
        Friend WithEvents CommandClose2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand

#End Region

#Region "Declaration"

        'Business Logic 
        Private _Manufacturers As ManufacturerEntityCollection
        ''' <summary>
        ''' The odd spellings are real identifiers, so any rename has to reach every reference.
        ''' </summary>
        Private _PakageTypes As PackageTypeEntityCollection
        ''' <summary>
        ''' Conditions and ratios are untyped ArrayLists, so each element comes back as Object and
        ''' must be cast when read.
        ''' </summary>
        Private _Conditions As ArrayList
        Private _Ratios As ArrayList
        Private _Colors As ColorEntityCollection
        Private _Locations As WarehouseEntityCollection
        Private _DatesRange As DataTable
        Private _Items As ItemEntityCollection
        ''' <summary>
        ''' The default range runs from MINIMUM_DATE to the moment this instance is created.
        ''' Date.Now is local time with the time of day included, so the end is not midnight.
        ''' </summary>
        Private _ReportStartDate As Date = MINIMUM_DATE
        Private _ReportEndDate As Date = Date.Now
        ''' <summary>
        ''' Booleans start as False unless given a value, so _IsChangeDateValue is the only flag
        ''' here that starts True.
        ''' </summary>
        Private _IsDatesRangeSelected As Boolean
        Private _ComboPerDefinedClicked As Boolean
        Private _IsPostBack As Boolean
        ''' <summary>
        ''' Hashtable keys and values are Object, so lookups need casts and a missing key returns
        ''' Nothing.
        ''' </summary>
        Private _FilterTable As Hashtable
        Private _IsChangeDateValue As Boolean = True

        ''' <summary>
        ''' Created here rather than left as Nothing, so pricing data can be read before any price
        ''' is entered.
        ''' </summary>
        Private _PricesData As New MontlyPricesType
        Private _Owner As OwnerEntity
        Private _Dates As DateRangeEntityCollection

        'Object selection
        Private _ComboObjectSelection As ComboObjectSelection = ComboObjectSelection.None
        Private _IsViewReport As Boolean
        ''' <summary>
        ''' Starts as a new command that is not attached to any command bar, so it is never Nothing
        ''' before a real click is stored.
        ''' </summary>
        Private _CurrClickedCommand As New Janus.Windows.UI.CommandBars.UICommand

#End Region


    End Class

End Namespace
