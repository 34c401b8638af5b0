' Holds the declarations and setup for a GenericPane-based pane that edits transfer-order entries.
' It defines string keys naming grid and dropdown columns, integer codes for post and condition
' types, search-option labels with matching display keys, and private working state. Janus command
' bars, buttons, group boxes, a timer and two data grids are held in WithEvents fields that
' InitializeComponent fills during construction. Dispose releases the entries grid first, then the
' designer container, then the base pane.
Imports Obtavo.BusinessLogic
Imports Obtavo.CommonFunctions
Imports Cor = Obtavo.Core
Imports Obtavo.WinControls
Imports WMSmart.Common

Namespace Forms.Panes
Partial Public Class TransferOrderPane
    Inherits GenericPane


#Region "Declarations"

#Region "Columns and Table Names"

    ''' <summary>
    ''' Declared Friend rather than Protected, so other types in the assembly can read this key, not
    ''' only this class and types that inherit from it.
    ''' </summary>
    Friend Const COLUMN_KEY_LocationPath As String = "LocationPathText"
    Protected Const COLUMN_KEY_ItemsQuantity As String = "ItemsQuantity"
    Protected Const COLUMN_KEY_CartonQuantity As String = "CartonQuantity"
    Protected Const COLUMN_KEY_Quantity As String = "Quantity"
    Protected Const COLUMN_KEY_AllocatedCartonQuantity As String = "AllocatedCartonQuantity"
    Protected Const COLUMN_KEY_AllocatedItemQuantity As String = "AllocatedItemQuantity"
    ''' <summary>
    ''' The configuration column is keyed by "Color", so any lookup through COLUMN_KEY_Configuration
    ''' addresses a column named Color, not one named Configuration.
    ''' </summary>
    Protected Const COLUMN_KEY_Configuration As String = "Color"
    Protected Const COLUMN_KEY_Condition As String = "ConditionType"
    Protected Const COLUMN_KEY_PostType As String = "PostType"
    Protected Const COLUMN_KEY_ActualQuantity As String = "ActualQuantity"
    Protected Const COLUMN_KEY_ActualItemQuantity As String = "ActualItemQuantity"
    Protected Const COLUMN_KEY_ExpectedQuantity As String = "ExpectedQuantity"
    Protected Const COLUMN_KEY_ExpectedItemQuantity As String = "ExpectedItemQuantity"
    Protected Const COLUMN_KEY_Ratio As String = "Ratio"
    Protected Const COLUMN_KEY_HasErrors As String = "HasErrors"

    ''' <summary>
    ''' The UPC and item-code dropdown keys have the same values as DISPLAY_KEY_UPCNo and
    ''' DISPLAY_KEY_ItemCode. The item-number key differs: "Number" here against "CounterText" for
    ''' display.
    ''' </summary>
    Protected Const DROPDOWN_COLUMN_KEY_UPCNo As String = "UpcNumber"
    Protected Const DROPDOWN_COLUMN_KEY_ItemNo As String = "Number"
    Protected Const DROPDOWN_COLUMN_KEY_ItemCode As String = "Name"
    Protected Const DROPDOWN_COLUMN_KEY_Manufacturer As String = "ManufacturerName"

#End Region

#Region "Edit Mode"

    ''' <summary>
    ''' Edit the receiving record using full screen mode or grid mode
    ''' </summary>
    ''' <remarks></remarks>
    Protected Const EDIT_MODE_Modal As Boolean = True
    ''' <summary>
    ''' The edit mode is a Boolean, so only two modes exist: True means modal (full screen) and
    ''' False means grid. A Boolean field such as _EditMethod can be compared directly with either
    ''' constant.
    ''' </summary>
    Protected Const EDIT_MODE_Grid As Boolean = False


#End Region

#Region "Lookup Tables"
    ''' <summary>
    ''' Post types are the integer codes 1, 2 and 3, and each status has its own value.
    ''' </summary>
    Protected Const POST_TYPE_Complete As Integer = 1
    Protected Const POST_TYPE_InComplete As Integer = 2
    Protected Const POST_TYPE_Posted As Integer = 3
    'Item Lookup Search Key
    Protected Const CONDITION_TYPE_COMPLETE As Integer = 1
    ''' <summary>
    ''' Condition codes reuse 1 to 3, so CONDITION_TYPE_COMPLETE and POST_TYPE_Complete are both 1.
    ''' A bare integer cannot tell the two groups apart; the column it came from must be known.
    ''' </summary>
    Protected Const CONDITION_TYPE_DAMAGED As Integer = 2
    Protected Const CONDITION_TYPE_LOOSE As Integer = 3


#End Region

#Region "Search by"

    ''' <summary>
    ''' These are user-visible labels that include spaces and a trailing period, so any comparison
    ''' against them must match the text exactly, for example "UPC No." and not "UPC No".
    ''' </summary>
    Protected Const SEARCH_KEY_ItemCode As String = "Item Code"
    Protected Const SEARCH_KEY_UPCNo As String = "UPC No."
    Protected Const SEARCH_KEY_ItemNo As String = "Item No."


#End Region

#Region "Display"

    ''' <summary>
    ''' DISPLAY_KEY_ItemCode and DROPDOWN_COLUMN_KEY_ItemCode are both "Name", so the item-code
    ''' search shows and matches on the same column.
    ''' </summary>
    Protected Const DISPLAY_KEY_ItemCode As String = "Name"
    Protected Const DISPLAY_KEY_UPCNo As String = "UpcNumber"
    Protected Const DISPLAY_KEY_ItemNo As String = "CounterText"
    ''' <summary>
    ''' Column key under which a search-option row stores its search type, kept apart from the
    ''' display keys above.
    ''' </summary>
    Protected Const DISPLAY_KEY_SearchType As String = "SearchType"


#End Region

    ''' <summary>
    ''' Starts as Nothing until a DataTable is assigned, so code reading it before then gets a null
    ''' reference.
    ''' </summary>
    Private _SearchOptionsTable As DataTable
    ''' <summary>
    ''' Starts False, so a first comparison treats the earlier condition as not loose.
    ''' </summary>
    Private _WasLooseBeforeChange As Boolean = False

#Region "Copy from Receiving"
    Private _InventoryQuantity As InventoryQuantity
    Private _InventoryQuantities As ArrayList
    Private _ArgsInventoryQuantities As ArrayList
    Private _WorkOrderItem As WorkOrderItemEntity
    Private _EditMethod As Boolean
    Private _CurrentEntry As WorkOrderEntryEntity
    Private _ParentUnPostedTransferOrderItems As WorkOrderItemEntityCollection
    ''' <summary>
    ''' The original item and package quantities all start at 0, so any difference taken against
    ''' them before assignment equals the current value itself.
    ''' </summary>
    Private _OriginalItemQuantity As Integer = 0
    ''' <summary>
    ''' Starts at -1, which is never a valid zero-based row index, so it can mark that no row is
    ''' held.
    ''' </summary>
    Private _OriginalRowIndex As Integer = -1
    Private _OriginalExpectedItemQuantity As Integer = 0
    Private _OriginalActualItemQuantity As Integer = 0
    Private _OriginalExpectedPackageQuantity As Integer = 0
    Private _OriginalActualPackageQuantity As Integer = 0
    Private _SavedItemIndex As Integer
    Private _SavedItemValue As Object
    ''' <summary>
    ''' Starts True, so the flag is set from the first moment the pane exists.
    ''' </summary>
    Private _PerformComboEvent As Boolean = True
    Private _OutEntry As WorkOrderEntryEntity
    Private _EditFromEntries As Boolean = False
    Private _PaneOpenMode As Boolean
    Private _RepackageOrder As WorkOrderEntity
    Private _NewOrderFromTree As Boolean = False
    Private _PaneState As PaneState
    Private _RecalcAllocated As Boolean
    Private _ActiveInventory As ItemEntityCollection
    Private _InTransferOrderEntries As WorkOrderEntryEntityCollection

#Region " Windows Form Designer generated code "

    Private _Added As Boolean = False

#End Region

#Region " Properties "

    Private _Owner As OwnerEntity
#End Region

#End Region

#End Region

#Region "Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run first because it creates every control held in the WithEvents
    ''' fields. Code placed before that call would find them Nothing.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The entries grid is disposed on every call, whatever the value of disposing, and before the
    ''' designer container.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        'Release the datagridlookup
        DataGridWorkOrdEntries.Dispose()


        ' Managed components are released only when disposing is True.
        If disposing Then
            ' components stays Nothing when the designer added no components, and this check
            ' prevents a null call in that case.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base pane is disposed last, after this class has released its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Janus command manager owns the command bars and UICommand instances declared below.
    ''' </summary>
    Friend WithEvents UiCommandManager1 As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents UiCommandBarWorkOrderOut As Janus.Windows.UI.CommandBars.UICommandBar


    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar

    ''' <summary>
    ''' Commands ending in 1 or 2 are separate UICommand fields from their unsuffixed names, so each
    ''' one has its own WithEvents binding.
    ''' </summary>
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPost As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupByVisible As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupByCurrentInventory As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupByWorkOrder As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupByCurrentInventory1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupByWorkOrder1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditMethod As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditModal As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditGrid As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditModal1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditGrid1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintWorkOrder As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintInventory As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintWorkOrder1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintInventory1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents EditEntryButton As Janus.Windows.EditControls.UIButton
    ''' <summary>
    ''' Second data grid, separate from DataGridWorkOrdEntries. Only DataGridWorkOrdEntries is
    ''' disposed explicitly in Dispose.
    ''' </summary>
    Friend WithEvents ViewInventoryDataGrid As DataGrid

    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    ''' <summary>
    ''' The validator, error provider and MessageSummary fields are independent WithEvents controls.
    ''' </summary>
    Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorBox As MessageSummary
    Friend WithEvents CommandSave2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh2 As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandRefresh1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents ItemsMultiColumnCombo As ComboBox
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents CommandAddQuickRatio As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddQuickRatio1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents QuickRatioButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents TOGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents AddEditEntriesGroupBox As Janus.Windows.EditControls.UIGroupBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can touch controls
    ''' directly.
    ''' </summary>
    Friend WithEvents ComboFocusTimer As System.Windows.Forms.Timer
    Friend WithEvents RemoveEntryButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents AddEntryButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents SearchByComboBox As ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CommandCalculator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCalculator As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MessageSummary As MessageSummary
    ''' <summary>
    ''' Disposed directly at the start of Dispose rather than left only to the designer container.
    ''' </summary>
    Friend WithEvents DataGridWorkOrdEntries As DataGrid
#End Region

End Class
End Namespace
