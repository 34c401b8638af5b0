Namespace Forms.Panes
Partial Public Class InventoryManagementPane

    Inherits GenericPane
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryManagementPane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.InventoryCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandExit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.CollapseExpandCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
        Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
        Me.CommandViewGroupBy1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandSave2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
        Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandCollapse = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
        Me.CommandExpand = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
        Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.UiTabInventoryEdit = New Janus.Windows.UI.Tab.UITab
        Me.GeneralTabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.GenerealPanel = New System.Windows.Forms.Panel
        Me.UiGroupBoxGeneralInfo = New Janus.Windows.EditControls.UIGroupBox
        Me.MainDescriptionComboBox = New ComboBox
        Me.EditBoxItemCode = New Janus.Windows.GridEX.EditControls.EditBox
        Me.MovingPanel = New System.Windows.Forms.Panel
        Me.EditBoxItemCategory = New Janus.Windows.GridEX.EditControls.EditBox
        Me.MaskedEditBoxEntryDate = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.EditBoxUPCNumber = New Janus.Windows.GridEX.EditControls.EditBox
        Me.CountryOfOriginComboBox = New ComboBox
        Me.ManufacturerComboBox = New ComboBox
        Me.AssembledInComboBox = New ComboBox
        Me.UiComboBoxStatus = New ComboBox
        Me.LabelCategory = New System.Windows.Forms.Label
        Me.LabelManufacturer = New System.Windows.Forms.Label
        Me.LabelUPCNumber = New System.Windows.Forms.Label
        Me.LabelAssembledIn = New System.Windows.Forms.Label
        Me.LabelEntryDate = New System.Windows.Forms.Label
        Me.LabelCountryOfOrigin = New System.Windows.Forms.Label
        Me.LabelStatus = New System.Windows.Forms.Label
        Me.OtherLanguageDescriptionGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.LanguageDataGrid = New DataGrid
        Me.RemoveLanguageUiButton = New Janus.Windows.EditControls.UIButton
        Me.EditLanguageUiButton = New Janus.Windows.EditControls.UIButton
        Me.AddLanguageUiButton = New Janus.Windows.EditControls.UIButton
        Me.ExpandButton2 = New Janus.Windows.EditControls.UIButton
        Me.CollapseButton2 = New Janus.Windows.EditControls.UIButton
        Me.MaskedEditBoxEnteredBy = New EditBoxControl
        Me.EditBoxItemNumber = New EditBoxControl
        Me.PictureGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.PictureBoxPanel = New System.Windows.Forms.Panel
        Me.PicturePanel = New System.Windows.Forms.Panel
        Me.SecondPictureBoxPanel = New System.Windows.Forms.Panel
        Me.ItemCatalogPicture = New System.Windows.Forms.PictureBox
        Me.RemovePictureButton = New Janus.Windows.EditControls.UIButton
        Me.AddPictureButton = New Janus.Windows.EditControls.UIButton
        Me.CollapseButton = New Janus.Windows.EditControls.UIButton
        Me.ExpandButton = New Janus.Windows.EditControls.UIButton
        Me.LabelItemCode = New System.Windows.Forms.Label
        Me.LabelItemNumber = New System.Windows.Forms.Label
        Me.LabelItemDescripiton = New System.Windows.Forms.Label
        Me.LabelEnteredBy = New System.Windows.Forms.Label
        Me.ColorGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.DefaultColorUiButton = New Janus.Windows.EditControls.UIButton
        Me.RemoveColorUiButton = New Janus.Windows.EditControls.UIButton
        Me.EditColorUiButton = New Janus.Windows.EditControls.UIButton
        Me.AddColorUiButton = New Janus.Windows.EditControls.UIButton
        Me.ColorDataGrid = New DataGrid
        Me.CollapseButton1 = New Janus.Windows.EditControls.UIButton
        Me.ExpandButton1 = New Janus.Windows.EditControls.UIButton
        Me.UiTabPageDimensions = New Janus.Windows.UI.Tab.UITabPage
        Me.PanelRatioDifinition = New System.Windows.Forms.Panel
        Me.UiGroupBoxMasterCartonDefinition = New Janus.Windows.EditControls.UIGroupBox
        Me.DimensionsCollapseButton3 = New Janus.Windows.EditControls.UIButton
        Me.UiButtonAddRatio = New Janus.Windows.EditControls.UIButton
        Me.UiButtonEditRatio = New Janus.Windows.EditControls.UIButton
        Me.UiButtonDeleteRatio = New Janus.Windows.EditControls.UIButton
        Me.ItemRatioDataGrid = New DataGrid
        Me.Label6 = New System.Windows.Forms.Label
        Me.DimensionsExpandButton3 = New Janus.Windows.EditControls.UIButton
        Me.GenericPricesGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.DimensionsCollapseButton2 = New Janus.Windows.EditControls.UIButton
        Me.GenericCurrencyComboBox = New ComboBox
        Me.GenericSellPriceNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.GenericBuyPriceNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.DimensionsExpandButton2 = New Janus.Windows.EditControls.UIButton
        Me.UiGroupBoxMeasurmentDifinition = New Janus.Windows.EditControls.UIGroupBox
        Me.DimensionsCollapseButton1 = New Janus.Windows.EditControls.UIButton
        Me.TotalSizeCFEditBox = New NumericBoxControl
        Me.UiComboBoxPackageType = New ComboBox
        Me.TotalItemSizeCUInNumEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.CUINLabel = New System.Windows.Forms.Label
        Me.SizeSameAsDefaultRatioCheckBox = New Janus.Windows.EditControls.UICheckBox
        Me.TotalSizeInchLabel = New System.Windows.Forms.Label
        Me.WidthNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.WeightUnitsComboBox = New ComboBox
        Me.UiComboBoxMeasurmentUnits = New ComboBox
        Me.LabelWeightUnits = New System.Windows.Forms.Label
        Me.CUFTLabel = New System.Windows.Forms.Label
        Me.DepthNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.LabelSizeD = New System.Windows.Forms.Label
        Me.SizeLable = New System.Windows.Forms.Label
        Me.LabelSizeW = New System.Windows.Forms.Label
        Me.WeightLable = New System.Windows.Forms.Label
        Me.LabelSizeH = New System.Windows.Forms.Label
        Me.WeightNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.HeightNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.LabelMeasurmentUnits = New System.Windows.Forms.Label
        Me.LabelPackageType = New System.Windows.Forms.Label
        Me.DimensionsExpandButton1 = New Janus.Windows.EditControls.UIButton
        Me.UiTabPageQuantityAdndLocations = New Janus.Windows.UI.Tab.UITabPage
        Me.QuantityAndLocationPanel = New System.Windows.Forms.Panel
        Me.ItemQuantityAndLocations = New DataGrid
        Me.UiTabPageActivity = New Janus.Windows.UI.Tab.UITabPage
        Me.ActivityPanel = New System.Windows.Forms.Panel
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.ActivityDataGrid = New DataGrid
        Me.FiltersGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.ActivityPreDefinedDatesComboBox = New ComboBox
        Me.ActivityLocationsComboBox = New ComboBox
        Me.ActivityButton = New Janus.Windows.EditControls.UIButton
        Me.ActivityEndDateCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.ActivityStartDateCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.ActivityStartDateLabel = New System.Windows.Forms.Label
        Me.ActivityEndDateLabel = New System.Windows.Forms.Label
        Me.ActivityLocationsLabel = New System.Windows.Forms.Label
        Me.PriceListTabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.PricingTabPage = New Janus.Windows.UI.Tab.UITab
        Me.BuyTabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.PriceListBuyGrid = New DataGrid
        Me.SellTabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.PriceListSellDataGrid = New DataGrid
        Me.MainErrorBox = New MessageSummary
        Me.TopRebar43 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar43 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar43 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar42 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar42 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar42 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar41 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar41 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar41 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar40 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar40 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar40 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar39 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar39 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar39 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar38 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar38 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar38 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar37 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar37 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar37 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar36 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar36 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar36 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar35 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar35 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar35 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar34 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar34 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar34 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar33 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar33 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar33 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar32 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar32 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar32 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar31 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar31 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar31 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar30 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar30 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar30 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar29 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar29 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar29 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar28 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar28 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar28 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar27 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar27 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar27 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar26 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar26 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar26 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar25 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar25 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar25 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar24 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar24 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar24 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar23 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar23 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar23 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar22 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar22 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar22 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar21 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar21 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar21 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar20 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar20 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar20 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar19 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar19 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar19 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar18 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar18 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar18 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar17 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar17 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar17 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar16 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar16 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar16 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar13 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar13 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar13 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar10 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar10 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar10 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar9 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar9 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar9 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar8 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar8 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar8 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.uiPanelRicture = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanelRictureContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.EditBoxWeight = New Janus.Windows.GridEX.EditControls.EditBox
        Me.AddPictureDialog = New System.Windows.Forms.OpenFileDialog
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InventoryCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.UiTabInventoryEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabInventoryEdit.SuspendLayout()
        Me.GeneralTabPage.SuspendLayout()
        Me.GenerealPanel.SuspendLayout()
        CType(Me.UiGroupBoxGeneralInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBoxGeneralInfo.SuspendLayout()
        Me.MovingPanel.SuspendLayout()
        CType(Me.OtherLanguageDescriptionGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OtherLanguageDescriptionGroupBox.SuspendLayout()
        CType(Me.LanguageDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PictureGroupBox.SuspendLayout()
        Me.PictureBoxPanel.SuspendLayout()
        Me.PicturePanel.SuspendLayout()
        Me.SecondPictureBoxPanel.SuspendLayout()
        CType(Me.ItemCatalogPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ColorGroupBox.SuspendLayout()
        CType(Me.ColorDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPageDimensions.SuspendLayout()
        Me.PanelRatioDifinition.SuspendLayout()
        CType(Me.UiGroupBoxMasterCartonDefinition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBoxMasterCartonDefinition.SuspendLayout()
        CType(Me.ItemRatioDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenericPricesGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GenericPricesGroupBox.SuspendLayout()
        CType(Me.UiGroupBoxMeasurmentDifinition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBoxMeasurmentDifinition.SuspendLayout()
        Me.UiTabPageQuantityAdndLocations.SuspendLayout()
        Me.QuantityAndLocationPanel.SuspendLayout()
        CType(Me.ItemQuantityAndLocations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPageActivity.SuspendLayout()
        Me.ActivityPanel.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.ActivityDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiltersGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FiltersGroupBox.SuspendLayout()
        Me.PriceListTabPage.SuspendLayout()
        CType(Me.PricingTabPage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PricingTabPage.SuspendLayout()
        Me.BuyTabPage.SuspendLayout()
        CType(Me.PriceListBuyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SellTabPage.SuspendLayout()
        CType(Me.PriceListSellDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar36, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.uiPanelRicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelRicture.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 600)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(700, 0)
        Me.BottomRebar1.TabIndex = 3
        '
        'MainCommandManager
        '
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.InventoryCommandBar, Me.CollapseExpandCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose, Me.CommandSave2, Me.CommandViewGroupBy, Me.CommandPrintGrid, Me.CommandRefresh, Me.CommandSaveAndClose, Me.CommandCollapse, Me.CommandExpand, Me.CommandDeliveryOptions})
        Me.MainCommandManager.CommandsStateStyles.FormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("875fc02e-ba78-46f6-b8c8-56c22c4e5b7a")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.Default
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.Default
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        '
        'InventoryCommandBar
        '
        Me.InventoryCommandBar.AllowMerge = Janus.Windows.UI.InheritableBoolean.Default
        Me.InventoryCommandBar.CommandManager = Me.MainCommandManager
        Me.InventoryCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandExit1, Me.Separator1, Me.CommandPrintGrid1, Me.Separator2, Me.CommandDeliveryOptions1})
        Me.InventoryCommandBar.Key = "BarInventory"
        Me.InventoryCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.InventoryCommandBar.LockCommandBar = Janus.Windows.UI.InheritableBoolean.True
        Me.InventoryCommandBar.Name = "InventoryCommandBar"
        Me.InventoryCommandBar.RowIndex = 0
        Me.InventoryCommandBar.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.Default
        Me.InventoryCommandBar.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.Default
        Me.InventoryCommandBar.Size = New System.Drawing.Size(334, 26)
        Me.InventoryCommandBar.TabIndex = 0
        Me.InventoryCommandBar.Text = "CommandBar1"
        '
        'CommandSaveAndClose1
        '
        Me.CommandSaveAndClose1.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
        Me.CommandSaveAndClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSaveAndClose1.ToolTipText = "Save And Close Window"
        '
        'CommandExit1
        '
        Me.CommandExit1.Key = COMMAND_Close
        Me.CommandExit1.Name = "CommandExit1"
        Me.CommandExit1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandExit1.ToolTipText = "Close Window"
        '
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'CommandPrintGrid1
        '
        Me.CommandPrintGrid1.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid1.Name = "CommandPrintGrid1"
        Me.CommandPrintGrid1.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandPrintGrid1.ToolTipText = "Print Table"
        '
        'Separator2
        '
        Me.Separator2.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator2.Key = "Separator"
        Me.Separator2.Name = "Separator2"
        '
        'CommandDeliveryOptions1
        '
        Me.CommandDeliveryOptions1.Key = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions1.Name = "CommandDeliveryOptions1"
        Me.CommandDeliveryOptions1.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.CommandDeliveryOptions1.ToolTipText = "Set Delivery Method And Settings"
        '
        'CollapseExpandCommandBar
        '
        Me.CollapseExpandCommandBar.CommandManager = Me.MainCommandManager
        Me.CollapseExpandCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandExpand1, Me.CommandCollapse1, Me.CommandViewGroupBy1})
        Me.CollapseExpandCommandBar.Key = "CollapseExpandBar"
        Me.CollapseExpandCommandBar.Location = New System.Drawing.Point(334, 0)
        Me.CollapseExpandCommandBar.LockCommandBar = Janus.Windows.UI.InheritableBoolean.True
        Me.CollapseExpandCommandBar.Name = "CollapseExpandCommandBar"
        Me.CollapseExpandCommandBar.RowIndex = 0
        Me.CollapseExpandCommandBar.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.Default
        Me.CollapseExpandCommandBar.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.Default
        Me.CollapseExpandCommandBar.ShowToolTips = Janus.Windows.UI.InheritableBoolean.True
        Me.CollapseExpandCommandBar.Size = New System.Drawing.Size(120, 26)
        Me.CollapseExpandCommandBar.TabIndex = 1
        Me.CollapseExpandCommandBar.Text = "CollapseExpandBar"
        '
        'CommandExpand1
        '
        Me.CommandExpand1.Key = COMMAND_Expand_All
        Me.CommandExpand1.Name = "CommandExpand1"
        Me.CommandExpand1.ToolTipText = "Expand All"
        '
        'CommandCollapse1
        '
        Me.CommandCollapse1.Key = COMMAND_Collapse_All
        Me.CommandCollapse1.Name = "CommandCollapse1"
        Me.CommandCollapse1.ToolTipText = "Collapse All"
        '
        'CommandViewGroupBy1
        '
        Me.CommandViewGroupBy1.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy1.Name = "CommandViewGroupBy1"
        Me.CommandViewGroupBy1.ToolTipText = "Show Group By Box"
        '
        'CommandClose
        '
        Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Close"
        '
        'CommandSave2
        '
        Me.CommandSave2.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
        Me.CommandSave2.Image = CType(resources.GetObject("CommandSave2.Image"), System.Drawing.Image)
        Me.CommandSave2.Key = COMMAND_Save
        Me.CommandSave2.Name = "CommandSave2"
        Me.CommandSave2.Text = "&Save"
        Me.CommandSave2.Visible = Janus.Windows.UI.InheritableBoolean.Default
        '
        'CommandViewGroupBy
        '
        Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
        Me.CommandViewGroupBy.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy.Name = COMMAND_GroupBy
        Me.CommandViewGroupBy.Text = "&Group By"
        '
        'CommandPrintGrid
        '
        Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
        Me.CommandPrintGrid.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid.Name = COMMAND_PrintGrid
        Me.CommandPrintGrid.Text = "&Print"
        '
        'CommandRefresh
        '
        Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
        Me.CommandRefresh.Key = COMMAND_Refresh
        Me.CommandRefresh.Name = COMMAND_Refresh
        Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.CommandRefresh.Text = "Refresh"
        Me.CommandRefresh.ToolTipText = "Refresh(F5)"
        '
        'CommandSaveAndClose
        '
        Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
        Me.CommandSaveAndClose.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Name = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Text = "&Save and Close"
        '
        'CommandCollapse
        '
        Me.CommandCollapse.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandCollapse.Icon = CType(resources.GetObject("CommandCollapse.Icon"), System.Drawing.Icon)
        Me.CommandCollapse.Key = COMMAND_Collapse_All
        Me.CommandCollapse.Name = COMMAND_Collapse_All
        Me.CommandCollapse.Text = "Collapse All"
        '
        'CommandExpand
        '
        Me.CommandExpand.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandExpand.Icon = CType(resources.GetObject("CommandExpand.Icon"), System.Drawing.Icon)
        Me.CommandExpand.Key = COMMAND_Expand_All
        Me.CommandExpand.Name = COMMAND_Expand_All
        Me.CommandExpand.Text = "Expand All"
        '
        'CommandDeliveryOptions
        '
        Me.CommandDeliveryOptions.Image = CType(resources.GetObject("CommandDeliveryOptions.Image"), System.Drawing.Image)
        Me.CommandDeliveryOptions.Key = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Name = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Text = "Delivery &Options"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 26)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 574)
        Me.LeftRebar1.TabIndex = 1
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(700, 26)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 574)
        Me.RightRebar1.TabIndex = 2
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.InventoryCommandBar, Me.CollapseExpandCommandBar})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.InventoryCommandBar)
        Me.TopRebar1.Controls.Add(Me.CollapseExpandCommandBar)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(720, 26)
        Me.TopRebar1.TabIndex = 2
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 26)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(720, 550)
        Me.MainPanel.TabIndex = 0
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(720, 1)
        Me.MainErrorSplitter.TabIndex = 0
        Me.MainErrorSplitter.TabStop = False
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.UiTabInventoryEdit)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 22)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(720, 528)
        Me.ContentPanel.TabIndex = 0
        '
        'UiTabInventoryEdit
        '
        Me.UiTabInventoryEdit.Controls.Add(Me.GeneralTabPage)
        Me.UiTabInventoryEdit.Controls.Add(Me.UiTabPageDimensions)
        Me.UiTabInventoryEdit.Controls.Add(Me.UiTabPageQuantityAdndLocations)
        Me.UiTabInventoryEdit.Controls.Add(Me.UiTabPageActivity)
        Me.UiTabInventoryEdit.Controls.Add(Me.PriceListTabPage)
        Me.UiTabInventoryEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTabInventoryEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiTabInventoryEdit.Location = New System.Drawing.Point(0, 0)
        Me.UiTabInventoryEdit.Name = "UiTabInventoryEdit"
        Me.UiTabInventoryEdit.Size = New System.Drawing.Size(720, 528)
        Me.UiTabInventoryEdit.TabIndex = 100
        Me.UiTabInventoryEdit.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.GeneralTabPage, Me.UiTabPageDimensions, Me.UiTabPageQuantityAdndLocations, Me.UiTabPageActivity, Me.PriceListTabPage})
        Me.UiTabInventoryEdit.TabStop = False
        Me.UiTabInventoryEdit.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'GeneralTabPage
        '
        Me.GeneralTabPage.AutoScroll = True
        Me.GeneralTabPage.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.GeneralTabPage.AutoScrollMinSize = New System.Drawing.Size(622, 480)
        Me.GeneralTabPage.Controls.Add(Me.GenerealPanel)
        Me.GeneralTabPage.Location = New System.Drawing.Point(1, 21)
        Me.GeneralTabPage.Name = "GeneralTabPage"
        Me.GeneralTabPage.Padding = New System.Windows.Forms.Padding(5)
        Me.GeneralTabPage.Size = New System.Drawing.Size(718, 506)
        Me.GeneralTabPage.TabIndex = 0
        Me.GeneralTabPage.Text = "General"
        '
        'GenerealPanel
        '
        Me.GenerealPanel.Controls.Add(Me.UiGroupBoxGeneralInfo)
        Me.GenerealPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GenerealPanel.Location = New System.Drawing.Point(5, 5)
        Me.GenerealPanel.Name = "GenerealPanel"
        Me.GenerealPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.GenerealPanel.Size = New System.Drawing.Size(708, 496)
        Me.GenerealPanel.TabIndex = 0
        '
        'UiGroupBoxGeneralInfo
        '
        Me.UiGroupBoxGeneralInfo.Controls.Add(Me.MainDescriptionComboBox)
        Me.UiGroupBoxGeneralInfo.Controls.Add(Me.EditBoxItemCode)
        Me.UiGroupBoxGeneralInfo.Controls.Add(Me.MovingPanel)
        Me.UiGroupBoxGeneralInfo.Controls.Add(Me.OtherLanguageDescriptionGroupBox)
        Me.UiGroupBoxGeneralInfo.Controls.Add(Me.MaskedEditBoxEnteredBy)
        Me.UiGroupBoxGeneralInfo.Controls.Add(Me.EditBoxItemNumber)
        Me.UiGroupBoxGeneralInfo.Controls.Add(Me.PictureGroupBox)
        Me.UiGroupBoxGeneralInfo.Controls.Add(Me.LabelItemCode)
        Me.UiGroupBoxGeneralInfo.Controls.Add(Me.LabelItemNumber)
        Me.UiGroupBoxGeneralInfo.Controls.Add(Me.LabelItemDescripiton)
        Me.UiGroupBoxGeneralInfo.Controls.Add(Me.LabelEnteredBy)
        Me.UiGroupBoxGeneralInfo.Controls.Add(Me.ColorGroupBox)
        Me.UiGroupBoxGeneralInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBoxGeneralInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBoxGeneralInfo.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
        Me.UiGroupBoxGeneralInfo.ImageAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.UiGroupBoxGeneralInfo.Location = New System.Drawing.Point(5, 5)
        Me.UiGroupBoxGeneralInfo.Name = "UiGroupBoxGeneralInfo"
        Me.UiGroupBoxGeneralInfo.Padding = New System.Windows.Forms.Padding(0, 0, 0, 80)
        Me.UiGroupBoxGeneralInfo.Size = New System.Drawing.Size(698, 486)
        Me.UiGroupBoxGeneralInfo.TabIndex = 0
        Me.UiGroupBoxGeneralInfo.Text = "General Info"
        '
        'MainDescriptionComboBox
        '
        Me.MainDescriptionComboBox.AllowDelete = True
        Me.MainDescriptionComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.MainDescriptionComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MainDescriptionComboBox, True)
        Me.MainDescriptionComboBox.ControlStyle.ControlColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainDescriptionComboBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MainDescriptionComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.MainDescriptionComboBox, Obtavo.Windows.Forms.DataTypeConstants.NoRule)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.MainDescriptionComboBox.DesignTimeLayout = GridEXLayout1
        Me.MainDescriptionComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.MainDescriptionComboBox, "Description")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.MainDescriptionComboBox, EMPTYCOMBO_TEXT)
        Me.MainErrorProvider.SetError(Me.MainDescriptionComboBox, "Description is required.")
        Me.MainDescriptionComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainDescriptionComboBox.Image = CType(resources.GetObject("MainDescriptionComboBox.Image"), System.Drawing.Image)
        Me.MainDescriptionComboBox.IsMouseWheelEnabled = True
        Me.MainDescriptionComboBox.Location = New System.Drawing.Point(92, HEIGHT_GROUPBOX_Pricing)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.MainDescriptionComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.MainDescriptionComboBox, "")
        Me.MainDescriptionComboBox.Name = "MainDescriptionComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MainDescriptionComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.MainDescriptionComboBox, True)
        Me.MainDescriptionComboBox.SelectedItem = Nothing
        Me.MainDescriptionComboBox.SelectedObject = Nothing
        Me.MainDescriptionComboBox.Size = New System.Drawing.Size(180, 22)
        Me.MainDescriptionComboBox.SortName = Nothing
        Me.MainDescriptionComboBox.TabIndex = 3
        Me.MainDescriptionComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.MainDescriptionComboBox.Value = Nothing
        Me.MainDescriptionComboBox.ValueMember = "Id"
        Me.MainDescriptionComboBox.WasSelected = False
        '
        'EditBoxItemCode
        '
        Me.EditBoxItemCode.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBoxItemCode.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxItemCode, False)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
End Namespace
