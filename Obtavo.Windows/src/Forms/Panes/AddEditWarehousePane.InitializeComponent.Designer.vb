Option Strict off
Option Explicit On

Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars


Namespace Forms.Panes
Partial Public Class AddEditWarehousePane
    Inherits GenericPane

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.UiTabAddEditWarehouse = New Janus.Windows.UI.Tab.UITab()
        Me.UiTabPageGeneral = New Janus.Windows.UI.Tab.UITabPage()
        Me.WarehouseDimensionsPanel = New System.Windows.Forms.Panel()
        Me.WarehouseSetupGroupBox = New Janus.Windows.EditControls.UIGroupBox()
        Me.TotalYardSizeCFEditBox = New Obtavo.Windows.Forms.NumericBoxControl()
        Me.TotalYardSizeNumEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TotalDockSizeCFEditBox = New Obtavo.Windows.Forms.NumericBoxControl()
        Me.TotalDockSizeNumEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TotalDoorSizeCFEditBox = New Obtavo.Windows.Forms.NumericBoxControl()
        Me.TotalDoorSizeNumEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TotalAisleSizeCFEditBox = New Obtavo.Windows.Forms.NumericBoxControl()
        Me.TotalAisleSizeNumEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TotalSizeCFEditBox = New Obtavo.Windows.Forms.NumericBoxControl()
        Me.TotalWarehouseSizeNumEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.CUINLabel = New System.Windows.Forms.Label()
        Me.CUFTLabel = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TotalSizeInchLabel = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DoorSizeDNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.DoorSizeWNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.DoorSizeHNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DockSizeDNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.DockSizeWNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.DockSizeHNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.YardSizeDNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.YardSizeWNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.YardSizeHNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AisleSizeDNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.AisleSizeWNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.AisleSizeHNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelSizeH = New System.Windows.Forms.Label()
        Me.WarehouseSizeDEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.WarehouseSizeWEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.NumberOfDoorsNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.NumberOfAislesNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.WarehouseSizeHEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.LabelNumberOfAisles = New System.Windows.Forms.Label()
        Me.NumberOfDoorsLabel = New System.Windows.Forms.Label()
        Me.YardPriceLabel = New System.Windows.Forms.Label()
        Me.DockSizeLabel = New System.Windows.Forms.Label()
        Me.AisleSizeLabel = New System.Windows.Forms.Label()
        Me.DoorSizeLabel = New System.Windows.Forms.Label()
        Me.SizeLabel = New System.Windows.Forms.Label()
        Me.WarehouseDefinitionGroupBox = New Janus.Windows.EditControls.UIGroupBox()
        Me.CountryComboBox = New ComboBox()
        Me.StateComboBox = New ComboBox()
        Me.ZipEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.MobileNumberEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.PhoneNumberEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.ContactNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.CityEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.FaxEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.AddressEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.NameEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.AddressLabel = New System.Windows.Forms.Label()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.CountryLabel = New System.Windows.Forms.Label()
        Me.CityLabel = New System.Windows.Forms.Label()
        Me.StateLabel = New System.Windows.Forms.Label()
        Me.ZipLabel = New System.Windows.Forms.Label()
        Me.ContactNameLabel = New System.Windows.Forms.Label()
        Me.PhoneNumberLabel = New System.Windows.Forms.Label()
        Me.MobileNumberLabel = New System.Windows.Forms.Label()
        Me.FaxNumberLabel = New System.Windows.Forms.Label()
        Me.UiTabPageWarehouseSetUp = New Janus.Windows.UI.Tab.UITabPage()
        Me.SublocationPanel = New System.Windows.Forms.Panel()
        Me.LocationTreePanel = New System.Windows.Forms.Panel()
        Me.LocationsTreeView = New TreeView(Me.components)
        Me.LocationsImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.AddLocationButton = New Janus.Windows.EditControls.UIButton()
        Me.RemoveLocationButton = New Janus.Windows.EditControls.UIButton()
        Me.EditLocationButton = New Janus.Windows.EditControls.UIButton()
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary()
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.UiCommandBarWarehouse = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Close)
        Me.CommandExit1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Close)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandViewGroupBy2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_GroupBy)
        Me.TopRebar35 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar35 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar35 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar34 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar34 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar34 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar33 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar33 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar33 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar32 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar32 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar32 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar31 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar31 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar31 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar30 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar30 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar30 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar29 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar29 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar29 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar28 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar28 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar28 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar27 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar27 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar27 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar26 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar26 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar26 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar25 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar25 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar25 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar24 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar24 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar24 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar23 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar23 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar23 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar22 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar22 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar22 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar21 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar21 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar21 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar20 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar20 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar20 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar19 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar19 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar19 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar18 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar18 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar18 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar17 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar17 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar17 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar16 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar16 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar16 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar15 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar15 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar15 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar14 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar14 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar14 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar13 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar13 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar13 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar12 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar12 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar12 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar11 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar11 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar11 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar10 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar10 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar10 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar9 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar9 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar9 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar8 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar8 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar8 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar7 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar7 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar7 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar6 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar6 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar6 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar5 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar5 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar5 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar4 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar4 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar4 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar3 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar3 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar3 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.UiTabAddEditWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabAddEditWarehouse.SuspendLayout()
        Me.UiTabPageGeneral.SuspendLayout()
        Me.WarehouseDimensionsPanel.SuspendLayout()
        CType(Me.WarehouseSetupGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WarehouseSetupGroupBox.SuspendLayout()
        CType(Me.WarehouseDefinitionGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WarehouseDefinitionGroupBox.SuspendLayout()
        Me.UiTabPageWarehouseSetUp.SuspendLayout()
        Me.SublocationPanel.SuspendLayout()
        Me.LocationTreePanel.SuspendLayout()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBarWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.TopRebar35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 26)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(664, 526)
        Me.MainPanel.TabIndex = 2
        '
        'ContentPanel
        '
        Me.ContentPanel.AutoScroll = True
        Me.ContentPanel.Controls.Add(Me.UiTabAddEditWarehouse)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(664, 503)
        Me.ContentPanel.TabIndex = 14
        '
        'UiTabAddEditWarehouse
        '
        Me.UiTabAddEditWarehouse.Controls.Add(Me.UiTabPageGeneral)
        Me.UiTabAddEditWarehouse.Controls.Add(Me.UiTabPageWarehouseSetUp)
        Me.UiTabAddEditWarehouse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTabAddEditWarehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiTabAddEditWarehouse.Location = New System.Drawing.Point(0, 0)
        Me.UiTabAddEditWarehouse.Name = "UiTabAddEditWarehouse"
        Me.UiTabAddEditWarehouse.Size = New System.Drawing.Size(664, 503)
        Me.UiTabAddEditWarehouse.TabIndex = 0
        Me.UiTabAddEditWarehouse.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPageGeneral, Me.UiTabPageWarehouseSetUp})
        Me.UiTabAddEditWarehouse.VisualStyle = CType(1, Janus.Windows.UI.Tab.TabVisualStyle)
        '
        'UiTabPageGeneral
        '
        Me.UiTabPageGeneral.Controls.Add(Me.WarehouseDimensionsPanel)
        Me.UiTabPageGeneral.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPageGeneral.Name = "UiTabPageGeneral"
        Me.UiTabPageGeneral.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPageGeneral.Size = New System.Drawing.Size(662, 481)
        Me.UiTabPageGeneral.TabIndex = 0
        Me.UiTabPageGeneral.Text = "General"
        '
        'WarehouseDimensionsPanel
        '
        Me.WarehouseDimensionsPanel.AutoScroll = True
        Me.WarehouseDimensionsPanel.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.WarehouseDimensionsPanel.AutoScrollMinSize = New System.Drawing.Size(616, 445)
        Me.WarehouseDimensionsPanel.Controls.Add(Me.WarehouseSetupGroupBox)
        Me.WarehouseDimensionsPanel.Controls.Add(Me.WarehouseDefinitionGroupBox)
        Me.WarehouseDimensionsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WarehouseDimensionsPanel.Location = New System.Drawing.Point(5, 5)
        Me.WarehouseDimensionsPanel.Name = "WarehouseDimensionsPanel"
        Me.WarehouseDimensionsPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.WarehouseDimensionsPanel.Size = New System.Drawing.Size(652, 471)
        Me.WarehouseDimensionsPanel.TabIndex = 0
        '
        'WarehouseSetupGroupBox
        '
        Me.WarehouseSetupGroupBox.Controls.Add(Me.TotalYardSizeCFEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.TotalYardSizeNumEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label21)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label22)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.TotalDockSizeCFEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.TotalDockSizeNumEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label19)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label20)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.TotalDoorSizeCFEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.TotalDoorSizeNumEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label17)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label18)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.TotalAisleSizeCFEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.TotalAisleSizeNumEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label1)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label16)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.TotalSizeCFEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.TotalWarehouseSizeNumEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.CUINLabel)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.CUFTLabel)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label26)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label25)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label24)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.TotalSizeInchLabel)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label23)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label13)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label14)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label15)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.DoorSizeDNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.DoorSizeWNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.DoorSizeHNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label10)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label11)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label12)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.DockSizeDNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.DockSizeWNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.DockSizeHNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label7)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label8)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label9)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.YardSizeDNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.YardSizeWNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.YardSizeHNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label4)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label5)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label6)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.AisleSizeDNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.AisleSizeWNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.AisleSizeHNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label3)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.Label2)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.LabelSizeH)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.WarehouseSizeDEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.WarehouseSizeWEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.NumberOfDoorsNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.NumberOfAislesNumericEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.WarehouseSizeHEditBox)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.LabelNumberOfAisles)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.NumberOfDoorsLabel)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.YardPriceLabel)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.DockSizeLabel)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.AisleSizeLabel)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.DoorSizeLabel)
        Me.WarehouseSetupGroupBox.Controls.Add(Me.SizeLabel)
        Me.WarehouseSetupGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.WarehouseSetupGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WarehouseSetupGroupBox.FrameStyle = CType(1, Janus.Windows.EditControls.FrameStyle)
        Me.WarehouseSetupGroupBox.Location = New System.Drawing.Point(5, 209)
        Me.WarehouseSetupGroupBox.Name = "WarehouseSetupGroupBox"
        Me.WarehouseSetupGroupBox.Padding = New System.Windows.Forms.Padding(5)
        Me.WarehouseSetupGroupBox.Size = New System.Drawing.Size(642, 240)
        Me.WarehouseSetupGroupBox.TabIndex = 1
        Me.WarehouseSetupGroupBox.Text = "Dimensions"
        '
        'TotalYardSizeCFEditBox
        '
        Me.TotalYardSizeCFEditBox.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalYardSizeCFEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalYardSizeCFEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalYardSizeCFEditBox, Obtavo.Windows.Forms.DataTypeConstants.NoType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalYardSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalYardSizeCFEditBox, "")
        Me.TotalYardSizeCFEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TotalYardSizeCFEditBox.Location = New System.Drawing.Point(561, 136)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalYardSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalYardSizeCFEditBox, "")
        Me.TotalYardSizeCFEditBox.Name = "TotalYardSizeCFEditBox"
        Me.TotalYardSizeCFEditBox.ReadOnly = True
        Me.TotalYardSizeCFEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalYardSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TotalYardSizeCFEditBox, False)
        Me.TotalYardSizeCFEditBox.Size = New System.Drawing.Size(69, 20)
        Me.TotalYardSizeCFEditBox.TabIndex = 24
        Me.TotalYardSizeCFEditBox.TabStop = False
        Me.TotalYardSizeCFEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TotalYardSizeCFEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.Decimal
        '
        'TotalYardSizeNumEditBox
        '
        Me.TotalYardSizeNumEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.TotalYardSizeNumEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.TotalYardSizeNumEditBox.ButtonFont = CType(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Font)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalYardSizeNumEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalYardSizeNumEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalYardSizeNumEditBox, Obtavo.Windows.Forms.DataTypeConstants.CurrencyType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalYardSizeNumEditBox, "General==>Total Yard Size")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalYardSizeNumEditBox, "")
        Me.TotalYardSizeNumEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalYardSizeNumEditBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalYardSizeNumEditBox.Location = New System.Drawing.Point(454, 136)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalYardSizeNumEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalYardSizeNumEditBox, "")
        Me.TotalYardSizeNumEditBox.Name = "TotalYardSizeNumEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalYardSizeNumEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TotalYardSizeNumEditBox, False)
        Me.TotalYardSizeNumEditBox.Size = New System.Drawing.Size(69, 20)
        Me.TotalYardSizeNumEditBox.TabIndex = 23
        Me.TotalYardSizeNumEditBox.Text = "0.00"
        Me.TotalYardSizeNumEditBox.TextAlignment = CType(1, Janus.Windows.GridEX.TextAlignment)
        Me.TotalYardSizeNumEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label21.Location = New System.Drawing.Point(416, 136)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 20)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "CU IN"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label22.Location = New System.Drawing.Point(523, 136)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 20)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "CU FT"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalDockSizeCFEditBox
        '
        Me.TotalDockSizeCFEditBox.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalDockSizeCFEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalDockSizeCFEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalDockSizeCFEditBox, Obtavo.Windows.Forms.DataTypeConstants.NoType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalDockSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalDockSizeCFEditBox, "")
        Me.TotalDockSizeCFEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TotalDockSizeCFEditBox.Location = New System.Drawing.Point(561, 108)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalDockSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalDockSizeCFEditBox, "")
        Me.TotalDockSizeCFEditBox.Name = "TotalDockSizeCFEditBox"
        Me.TotalDockSizeCFEditBox.ReadOnly = True
        Me.TotalDockSizeCFEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalDockSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TotalDockSizeCFEditBox, False)
        Me.TotalDockSizeCFEditBox.Size = New System.Drawing.Size(69, 20)
        Me.TotalDockSizeCFEditBox.TabIndex = 19
        Me.TotalDockSizeCFEditBox.TabStop = False
        Me.TotalDockSizeCFEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TotalDockSizeCFEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.Decimal
        '
        'TotalDockSizeNumEditBox
        '
        Me.TotalDockSizeNumEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.TotalDockSizeNumEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.TotalDockSizeNumEditBox.ButtonFont = CType(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Font)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalDockSizeNumEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalDockSizeNumEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalDockSizeNumEditBox, Obtavo.Windows.Forms.DataTypeConstants.CurrencyType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalDockSizeNumEditBox, "General==>Total Dock Size")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalDockSizeNumEditBox, "")
        Me.TotalDockSizeNumEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalDockSizeNumEditBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalDockSizeNumEditBox.Location = New System.Drawing.Point(454, 108)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalDockSizeNumEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalDockSizeNumEditBox, "")
        Me.TotalDockSizeNumEditBox.Name = "TotalDockSizeNumEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalDockSizeNumEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TotalDockSizeNumEditBox, False)
        Me.TotalDockSizeNumEditBox.Size = New System.Drawing.Size(69, 20)
        Me.TotalDockSizeNumEditBox.TabIndex = 18
        Me.TotalDockSizeNumEditBox.Text = "0.00"
        Me.TotalDockSizeNumEditBox.TextAlignment = CType(1, Janus.Windows.GridEX.TextAlignment)
        Me.TotalDockSizeNumEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label19.Location = New System.Drawing.Point(416, 108)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 20)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "CU IN"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label20.Location = New System.Drawing.Point(523, 108)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 20)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "CU FT"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalDoorSizeCFEditBox
        '
        Me.TotalDoorSizeCFEditBox.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalDoorSizeCFEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalDoorSizeCFEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalDoorSizeCFEditBox, Obtavo.Windows.Forms.DataTypeConstants.NoType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalDoorSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalDoorSizeCFEditBox, "")
        Me.TotalDoorSizeCFEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TotalDoorSizeCFEditBox.Location = New System.Drawing.Point(561, 80)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalDoorSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalDoorSizeCFEditBox, "")
        Me.TotalDoorSizeCFEditBox.Name = "TotalDoorSizeCFEditBox"
        Me.TotalDoorSizeCFEditBox.ReadOnly = True
        Me.TotalDoorSizeCFEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalDoorSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TotalDoorSizeCFEditBox, False)
        Me.TotalDoorSizeCFEditBox.Size = New System.Drawing.Size(69, 20)
        Me.TotalDoorSizeCFEditBox.TabIndex = 14
        Me.TotalDoorSizeCFEditBox.TabStop = False
        Me.TotalDoorSizeCFEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TotalDoorSizeCFEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.Decimal
        '
        'TotalDoorSizeNumEditBox
        '
        Me.TotalDoorSizeNumEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.TotalDoorSizeNumEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.TotalDoorSizeNumEditBox.ButtonFont = CType(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Font)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalDoorSizeNumEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalDoorSizeNumEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalDoorSizeNumEditBox, Obtavo.Windows.Forms.DataTypeConstants.CurrencyType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalDoorSizeNumEditBox, "General==>Total Door Size")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalDoorSizeNumEditBox, "")
        Me.TotalDoorSizeNumEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalDoorSizeNumEditBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalDoorSizeNumEditBox.Location = New System.Drawing.Point(454, 80)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalDoorSizeNumEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalDoorSizeNumEditBox, "")
        Me.TotalDoorSizeNumEditBox.Name = "TotalDoorSizeNumEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalDoorSizeNumEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TotalDoorSizeNumEditBox, False)
        Me.TotalDoorSizeNumEditBox.Size = New System.Drawing.Size(69, 20)
        Me.TotalDoorSizeNumEditBox.TabIndex = 13
        Me.TotalDoorSizeNumEditBox.Text = "0.00"
        Me.TotalDoorSizeNumEditBox.TextAlignment = CType(1, Janus.Windows.GridEX.TextAlignment)
        Me.TotalDoorSizeNumEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label17.Location = New System.Drawing.Point(416, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 20)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "CU IN"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label18.Location = New System.Drawing.Point(523, 80)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 20)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "CU FT"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalAisleSizeCFEditBox
        '
        Me.TotalAisleSizeCFEditBox.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalAisleSizeCFEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalAisleSizeCFEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalAisleSizeCFEditBox, Obtavo.Windows.Forms.DataTypeConstants.NoType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalAisleSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalAisleSizeCFEditBox, "")
        Me.TotalAisleSizeCFEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TotalAisleSizeCFEditBox.Location = New System.Drawing.Point(561, 52)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalAisleSizeCFEditBox, "")
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
#End Region
End Class
End Namespace
