Option Strict On

Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls
Imports Janus.Windows
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.ButtonBar
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars

Namespace Forms.Panes

    Partial Public Class InventoryOwnerPane
        Inherits GenericPane

#Region " Windows Form Designer generated code "

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryOwnerPane))
            Me.MainPanel = New System.Windows.Forms.Panel
            Me.ContentPanel = New System.Windows.Forms.Panel
            Me.UiTabOwnerData = New Janus.Windows.UI.Tab.UITab
            Me.UiTabPageGeneral = New Janus.Windows.UI.Tab.UITabPage
            Me.PanelOwnerShippingAndBilingAddresses = New System.Windows.Forms.Panel
            Me.SippAndBillDataPanel = New System.Windows.Forms.Panel
            Me.UiGroupBoxBillingAddress = New Janus.Windows.EditControls.UIGroupBox
            Me.BillingCountryComboBox = New ComboBox
            Me.BillingStateComboBox = New ComboBox
            Me.BillingZipEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.BillingCityEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.BillingAddressEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.BillingSameCheckBox = New Janus.Windows.EditControls.UICheckBox
            Me.LabelBillingZip = New System.Windows.Forms.Label
            Me.LabelBillingCity = New System.Windows.Forms.Label
            Me.LabelBillingState = New System.Windows.Forms.Label
            Me.LabelBillingCountry = New System.Windows.Forms.Label
            Me.LabelBillingAddress = New System.Windows.Forms.Label
            Me.UiGroupBoxShippingAddress = New Janus.Windows.EditControls.UIGroupBox
            Me.ShippingCountryComboBox = New ComboBox
            Me.ShippingStateComboBox = New ComboBox
            Me.ShippingZipEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.ShippingCityEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.ShippingAddressEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.LabelShippingZip = New System.Windows.Forms.Label
            Me.LabelShippingCity = New System.Windows.Forms.Label
            Me.LabelShippingState = New System.Windows.Forms.Label
            Me.LabelShippingCountry = New System.Windows.Forms.Label
            Me.LabelMailingAddress = New System.Windows.Forms.Label
            Me.ShippingSameCheckBox = New Janus.Windows.EditControls.UICheckBox
            Me.UiGroupBoxGeneral = New Janus.Windows.EditControls.UIGroupBox
            Me.StatusComboBox = New ComboBox
            Me.LabelStatus = New System.Windows.Forms.Label
            Me.CountryComboBox = New ComboBox
            Me.StateComboBox = New ComboBox
            Me.NameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.WebPageEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.LabelWebPage = New System.Windows.Forms.Label
            Me.OfficeFaxEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.LabelOfficeFax = New System.Windows.Forms.Label
            Me.OfficePhoneEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.LabelOfficePhone = New System.Windows.Forms.Label
            Me.LastNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.ZipEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.CityEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.AddressEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.LabelLastName = New System.Windows.Forms.Label
            Me.LabelZip = New System.Windows.Forms.Label
            Me.LabelState = New System.Windows.Forms.Label
            Me.LabelCity = New System.Windows.Forms.Label
            Me.LabelCountry = New System.Windows.Forms.Label
            Me.LabelAddress = New System.Windows.Forms.Label
            Me.LabelName = New System.Windows.Forms.Label
            Me.UiTabPageDetails = New Janus.Windows.UI.Tab.UITabPage
            Me.PanelOwnerAliases = New System.Windows.Forms.Panel
            Me.UiGroupBoxAliases = New Janus.Windows.EditControls.UIGroupBox
            Me.UiButtonEditAlias = New Janus.Windows.EditControls.UIButton
            Me.UiButtonAddAlias = New Janus.Windows.EditControls.UIButton
            Me.DataGridAliase = New DataGrid
            Me.UiGroupBoxDetails = New Janus.Windows.EditControls.UIGroupBox
            Me.MobilePhoneEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.ContactEmailEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.ContactNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.BirthdayCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo
            Me.TitleEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.AssistansNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.ManagerNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.ProfessionEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.DepartmentEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.OfficeNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.LabelContactName = New System.Windows.Forms.Label
            Me.LabelTitle = New System.Windows.Forms.Label
            Me.LabelProfession = New System.Windows.Forms.Label
            Me.LabelDepartment = New System.Windows.Forms.Label
            Me.LabelOffice = New System.Windows.Forms.Label
            Me.LabelMobilePhone = New System.Windows.Forms.Label
            Me.LabelContactEmail = New System.Windows.Forms.Label
            Me.LabelBirthday = New System.Windows.Forms.Label
            Me.LabelAssistantName = New System.Windows.Forms.Label
            Me.LabelManagerName = New System.Windows.Forms.Label
            Me.UiTabPagePricingAndWarehouses = New Janus.Windows.UI.Tab.UITabPage
            Me.PanelWarehousesDefinition = New System.Windows.Forms.Panel
            Me.DataBoundListBoxesWarehouses = New Obtavo.Windows.Forms.DataBoundListBoxes
            Me.UiTabPageHistoryAndGeneralInfo = New Janus.Windows.UI.Tab.UITabPage
            Me.PanelGeneralInfo = New System.Windows.Forms.Panel
            Me.UiGroupBoxGeneralInformation = New Janus.Windows.EditControls.UIGroupBox
            Me.EditBoxTotalZeroBalancedItems = New Janus.Windows.GridEX.EditControls.EditBox
            Me.LabelTotalZeroBalancedItems = New System.Windows.Forms.Label
            Me.EditBoxTotalIntactItems = New Janus.Windows.GridEX.EditControls.EditBox
            Me.LabelTotalIntactItems = New System.Windows.Forms.Label
            Me.TotalLoosedItems = New Janus.Windows.GridEX.EditControls.EditBox
            Me.EditBoxCurrentActiveGoods = New Janus.Windows.GridEX.EditControls.EditBox
            Me.EditBoxTotalItems = New Janus.Windows.GridEX.EditControls.EditBox
            Me.Label4 = New System.Windows.Forms.Label
            Me.LabelCurrentActiveGoods = New System.Windows.Forms.Label
            Me.LabelTotalItems = New System.Windows.Forms.Label
            Me.EditBoxTotalBalancedItems = New Janus.Windows.GridEX.EditControls.EditBox
            Me.LableTotalBalancedItems = New System.Windows.Forms.Label
            Me.PricingTabPage = New Janus.Windows.UI.Tab.UITabPage
            Me.DeleteServiceButton = New Janus.Windows.EditControls.UIButton
            Me.DataGridPricesList = New DataGrid
            Me.EditServiceButton = New Janus.Windows.EditControls.UIButton
            Me.UiButtonAddService = New Janus.Windows.EditControls.UIButton
            Me.FinancialTabPage = New Janus.Windows.UI.Tab.UITabPage
            Me.FinancialPanel = New System.Windows.Forms.Panel
            Me.PricingGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.CurrencyComboBox = New ComboBox
            Me.Label6 = New System.Windows.Forms.Label
            Me.CountersUiTabPage = New Janus.Windows.UI.Tab.UITabPage
            Me.CountersPanel = New System.Windows.Forms.Panel
            Me.CountersDataGrid = New DataGrid
            Me.MainErrorSplitter = New System.Windows.Forms.Splitter
            Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
            Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
            Me.UiCommandBarInventoryOwner = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Close)
            Me.CommandSaveAndLogin1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Login)
            Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
            Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PrintGrid)
            Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_DeliverOptions)
            Me.CollapseExpandCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Expand_All)
            Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Collapse_All)
            Me.CommandViewGroupBy1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_GroupBy)
            Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
            Me.CommandSave2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
            Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_GroupBy)
            Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PrintGrid)
            Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Refresh)
            Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Close)
            Me.CommandCollapse = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Collapse_All)
            Me.CommandExpand = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Expand_All)
            Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_DeliverOptions)
            Me.CommandSaveAndLogin = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Login)
            Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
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
            Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
            Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.MainPanel.SuspendLayout()
            Me.ContentPanel.SuspendLayout()
            CType(Me.UiTabOwnerData, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiTabOwnerData.SuspendLayout()
            Me.UiTabPageGeneral.SuspendLayout()
            Me.PanelOwnerShippingAndBilingAddresses.SuspendLayout()
            Me.SippAndBillDataPanel.SuspendLayout()
            CType(Me.UiGroupBoxBillingAddress, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiGroupBoxBillingAddress.SuspendLayout()
            CType(Me.UiGroupBoxShippingAddress, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiGroupBoxShippingAddress.SuspendLayout()
            CType(Me.UiGroupBoxGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiGroupBoxGeneral.SuspendLayout()
            Me.UiTabPageDetails.SuspendLayout()
            Me.PanelOwnerAliases.SuspendLayout()
            CType(Me.UiGroupBoxAliases, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiGroupBoxAliases.SuspendLayout()
            CType(Me.DataGridAliase, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UiGroupBoxDetails, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiGroupBoxDetails.SuspendLayout()
            Me.UiTabPagePricingAndWarehouses.SuspendLayout()
            Me.PanelWarehousesDefinition.SuspendLayout()
            Me.UiTabPageHistoryAndGeneralInfo.SuspendLayout()
            Me.PanelGeneralInfo.SuspendLayout()
            CType(Me.UiGroupBoxGeneralInformation, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiGroupBoxGeneralInformation.SuspendLayout()
            Me.PricingTabPage.SuspendLayout()
            CType(Me.DataGridPricesList, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.FinancialTabPage.SuspendLayout()
            Me.FinancialPanel.SuspendLayout()
            CType(Me.PricingGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PricingGroupBox.SuspendLayout()
            Me.CountersUiTabPage.SuspendLayout()
            Me.CountersPanel.SuspendLayout()
            CType(Me.CountersDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UiCommandBarInventoryOwner, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TopRebar1.SuspendLayout()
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
            Me.MainPanel.Size = New System.Drawing.Size(760, 526)
            Me.MainPanel.TabIndex = 0
            '
            'ContentPanel
            '
            Me.ContentPanel.Controls.Add(Me.UiTabOwnerData)
            Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
            Me.ContentPanel.Name = "ContentPanel"
            Me.ContentPanel.Size = New System.Drawing.Size(760, 503)
            Me.ContentPanel.TabIndex = 1
            '
            'UiTabOwnerData
            '
            Me.UiTabOwnerData.Controls.Add(Me.UiTabPageGeneral)
            Me.UiTabOwnerData.Controls.Add(Me.UiTabPageDetails)
            Me.UiTabOwnerData.Controls.Add(Me.UiTabPagePricingAndWarehouses)
            Me.UiTabOwnerData.Controls.Add(Me.UiTabPageHistoryAndGeneralInfo)
            Me.UiTabOwnerData.Controls.Add(Me.PricingTabPage)
            Me.UiTabOwnerData.Controls.Add(Me.FinancialTabPage)
            Me.UiTabOwnerData.Controls.Add(Me.CountersUiTabPage)
            Me.UiTabOwnerData.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UiTabOwnerData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiTabOwnerData.Location = New System.Drawing.Point(0, 0)
            Me.UiTabOwnerData.Name = "UiTabOwnerData"
            Me.UiTabOwnerData.Size = New System.Drawing.Size(760, 503)
            Me.UiTabOwnerData.TabIndex = 0
            Me.UiTabOwnerData.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPageGeneral, Me.UiTabPageDetails, Me.UiTabPagePricingAndWarehouses, Me.UiTabPageHistoryAndGeneralInfo, Me.PricingTabPage, Me.FinancialTabPage, Me.CountersUiTabPage})
            Me.UiTabOwnerData.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
            '
            'UiTabPageGeneral
            '
            Me.UiTabPageGeneral.AutoScroll = True
            Me.UiTabPageGeneral.AutoScrollMargin = New System.Drawing.Size(10, 10)
            Me.UiTabPageGeneral.AutoScrollMinSize = New System.Drawing.Size(620, 450)
            Me.UiTabPageGeneral.Controls.Add(Me.PanelOwnerShippingAndBilingAddresses)
            Me.UiTabPageGeneral.Location = New System.Drawing.Point(1, 21)
            Me.UiTabPageGeneral.Name = "UiTabPageGeneral"
            Me.UiTabPageGeneral.Padding = New System.Windows.Forms.Padding(5)
            Me.UiTabPageGeneral.Size = New System.Drawing.Size(758, 481)
            Me.UiTabPageGeneral.TabIndex = 0
            Me.UiTabPageGeneral.Text = "General"
            '
            'PanelOwnerShippingAndBilingAddresses
            '
            Me.PanelOwnerShippingAndBilingAddresses.AutoScroll = True
            Me.PanelOwnerShippingAndBilingAddresses.Controls.Add(Me.SippAndBillDataPanel)
            Me.PanelOwnerShippingAndBilingAddresses.Controls.Add(Me.UiGroupBoxGeneral)
            Me.PanelOwnerShippingAndBilingAddresses.Dock = System.Windows.Forms.DockStyle.Fill
            Me.PanelOwnerShippingAndBilingAddresses.Location = New System.Drawing.Point(5, 5)
            Me.PanelOwnerShippingAndBilingAddresses.Name = "PanelOwnerShippingAndBilingAddresses"
            Me.PanelOwnerShippingAndBilingAddresses.Padding = New System.Windows.Forms.Padding(5)
            Me.PanelOwnerShippingAndBilingAddresses.Size = New System.Drawing.Size(748, 471)
            Me.PanelOwnerShippingAndBilingAddresses.TabIndex = 1
            '
            'SippAndBillDataPanel
            '
            Me.SippAndBillDataPanel.Controls.Add(Me.UiGroupBoxBillingAddress)
            Me.SippAndBillDataPanel.Controls.Add(Me.UiGroupBoxShippingAddress)
            Me.SippAndBillDataPanel.Dock = System.Windows.Forms.DockStyle.Top
            Me.SippAndBillDataPanel.Location = New System.Drawing.Point(5, 241)
            Me.SippAndBillDataPanel.Name = "SippAndBillDataPanel"
            Me.SippAndBillDataPanel.Size = New System.Drawing.Size(738, 214)
            Me.SippAndBillDataPanel.TabIndex = 126
            '
            'UiGroupBoxBillingAddress
            '
            Me.UiGroupBoxBillingAddress.Controls.Add(Me.BillingCountryComboBox)
            Me.UiGroupBoxBillingAddress.Controls.Add(Me.BillingStateComboBox)
            Me.UiGroupBoxBillingAddress.Controls.Add(Me.BillingZipEditBox)
            Me.UiGroupBoxBillingAddress.Controls.Add(Me.BillingCityEditBox)
            Me.UiGroupBoxBillingAddress.Controls.Add(Me.BillingAddressEditBox)
            Me.UiGroupBoxBillingAddress.Controls.Add(Me.BillingSameCheckBox)
            Me.UiGroupBoxBillingAddress.Controls.Add(Me.LabelBillingZip)
            Me.UiGroupBoxBillingAddress.Controls.Add(Me.LabelBillingCity)
            Me.UiGroupBoxBillingAddress.Controls.Add(Me.LabelBillingState)
            Me.UiGroupBoxBillingAddress.Controls.Add(Me.LabelBillingCountry)
            Me.UiGroupBoxBillingAddress.Controls.Add(Me.LabelBillingAddress)
            Me.UiGroupBoxBillingAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiGroupBoxBillingAddress.FrameStyle = Janus.Windows.EditControls.FrameStyle.Group
            Me.UiGroupBoxBillingAddress.Location = New System.Drawing.Point(312, 0)
            Me.UiGroupBoxBillingAddress.Name = "UiGroupBoxBillingAddress"
            Me.UiGroupBoxBillingAddress.Size = New System.Drawing.Size(296, 206)
            Me.UiGroupBoxBillingAddress.TabIndex = 3
            Me.UiGroupBoxBillingAddress.Text = "Billing Address"
            '
            'BillingCountryComboBox
            '
            Me.BillingCountryComboBox.AllowDelete = False
            Me.BillingCountryComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.BillingCountryComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillingCountryComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillingCountryComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.BillingCountryComboBox, Obtavo.Windows.Forms.DataTypeConstants.[String])
            GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
            Me.BillingCountryComboBox.DesignTimeLayout = GridEXLayout1
            Me.BillingCountryComboBox.DisplayMember = "Id"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillingCountryComboBox, "General==>Billing Country")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillingCountryComboBox, "")
            Me.MainErrorProvider.SetError(Me.BillingCountryComboBox, "General==>Billing Country is required.")
            Me.BillingCountryComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.BillingCountryComboBox.IsMouseWheelEnabled = True
            Me.BillingCountryComboBox.Location = New System.Drawing.Point(90, 151)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.BillingCountryComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.BillingCountryComboBox, "")
            Me.BillingCountryComboBox.Name = "BillingCountryComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.BillingCountryComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.BillingCountryComboBox, True)
            Me.BillingCountryComboBox.SelectedItem = Nothing
            Me.BillingCountryComboBox.SelectedObject = Nothing
            Me.BillingCountryComboBox.Size = New System.Drawing.Size(180, 20)
            Me.BillingCountryComboBox.SortName = Nothing
            Me.BillingCountryComboBox.TabIndex = 21
            Me.BillingCountryComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.BillingCountryComboBox.Value = Nothing
            Me.BillingCountryComboBox.ValueMember = "Id"
            Me.BillingCountryComboBox.WasSelected = False
            '
            'BillingStateComboBox
            '
            Me.BillingStateComboBox.AllowDelete = False
            Me.BillingStateComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.BillingStateComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillingStateComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillingStateComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.BillingStateComboBox, Obtavo.Windows.Forms.DataTypeConstants.[String])
            GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
            Me.BillingStateComboBox.DesignTimeLayout = GridEXLayout2
            Me.BillingStateComboBox.DisplayMember = "Id"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillingStateComboBox, "General==>Billing State")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillingStateComboBox, "")
            Me.BillingStateComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.BillingStateComboBox.IsMouseWheelEnabled = True
            Me.BillingStateComboBox.Location = New System.Drawing.Point(90, 179)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.BillingStateComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.BillingStateComboBox, "")
            Me.BillingStateComboBox.Name = "BillingStateComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.BillingStateComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.BillingStateComboBox, False)
            Me.BillingStateComboBox.SelectedItem = Nothing
            Me.BillingStateComboBox.SelectedObject = Nothing
            Me.BillingStateComboBox.Size = New System.Drawing.Size(180, 20)
            Me.BillingStateComboBox.SortName = Nothing
            Me.BillingStateComboBox.TabIndex = 22
            Me.BillingStateComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.BillingStateComboBox.Value = Nothing
            Me.BillingStateComboBox.ValueMember = "Id"
            Me.BillingStateComboBox.WasSelected = False
            '
            'BillingZipEditBox
            '
            Me.BillingZipEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.BillingZipEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillingZipEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillingZipEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.BillingZipEditBox, Obtavo.Windows.Forms.DataTypeConstants.[String])
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillingZipEditBox, "General==>Billing Zip Code")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillingZipEditBox, "")
            Me.MainErrorProvider.SetError(Me.BillingZipEditBox, "General==>Billing Zip Code is required.")
            Me.BillingZipEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.BillingZipEditBox.Location = New System.Drawing.Point(90, 123)
            Me.BillingZipEditBox.MaxLength = 15
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.BillingZipEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.BillingZipEditBox, "")
            Me.BillingZipEditBox.Name = "BillingZipEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.BillingZipEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.BillingZipEditBox, True)
            Me.BillingZipEditBox.Size = New System.Drawing.Size(180, 20)
            Me.BillingZipEditBox.TabIndex = 20
            Me.BillingZipEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'BillingCityEditBox
            '
            Me.BillingCityEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.BillingCityEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillingCityEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillingCityEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.BillingCityEditBox, Obtavo.Windows.Forms.DataTypeConstants.[String])
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillingCityEditBox, "General==>Billing City")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillingCityEditBox, "")
            Me.MainErrorProvider.SetError(Me.BillingCityEditBox, "General==>Billing City is required.")
            Me.BillingCityEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.BillingCityEditBox.Location = New System.Drawing.Point(90, 95)
            Me.BillingCityEditBox.MaxLength = 20
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.BillingCityEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.BillingCityEditBox, "")
            Me.BillingCityEditBox.Name = "BillingCityEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.BillingCityEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.BillingCityEditBox, True)
            Me.BillingCityEditBox.Size = New System.Drawing.Size(180, 20)
            Me.BillingCityEditBox.TabIndex = 19
            Me.BillingCityEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'BillingAddressEditBox
            '
            Me.BillingAddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.BillingAddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillingAddressEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillingAddressEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.BillingAddressEditBox, Obtavo.Windows.Forms.DataTypeConstants.[String])
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillingAddressEditBox, "General==>Billing Address")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillingAddressEditBox, "")
            Me.MainErrorProvider.SetError(Me.BillingAddressEditBox, "General==>Billing Address is required.")
            Me.BillingAddressEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.BillingAddressEditBox.Location = New System.Drawing.Point(90, 47)
            Me.BillingAddressEditBox.MaxLength = 200
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.BillingAddressEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.BillingAddressEditBox, "")
            Me.BillingAddressEditBox.Multiline = True
            Me.BillingAddressEditBox.Name = "BillingAddressEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.BillingAddressEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.BillingAddressEditBox, True)
            Me.BillingAddressEditBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.BillingAddressEditBox.Size = New System.Drawing.Size(180, 40)
            Me.BillingAddressEditBox.TabIndex = 18
            Me.BillingAddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'BillingSameCheckBox
            '
            Me.BillingSameCheckBox.Checked = True
            Me.BillingSameCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
            Me.BillingSameCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.BillingSameCheckBox.Location = New System.Drawing.Point(8, 21)
            Me.BillingSameCheckBox.Name = "BillingSameCheckBox"
            Me.BillingSameCheckBox.Size = New System.Drawing.Size(246, 23)
            Me.BillingSameCheckBox.TabIndex = 17
            Me.BillingSameCheckBox.Text = "Same as Mailing Address"
            '
            'LabelBillingZip
            '
            Me.LabelBillingZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelBillingZip.Location = New System.Drawing.Point(8, 123)
            Me.LabelBillingZip.Name = "LabelBillingZip"
            Me.LabelBillingZip.Size = New System.Drawing.Size(98, 20)
            Me.LabelBillingZip.TabIndex = 134
            Me.LabelBillingZip.Text = "Zip Code:"
            Me.LabelBillingZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelBillingCity
            '
            Me.LabelBillingCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelBillingCity.Location = New System.Drawing.Point(8, 95)
            Me.LabelBillingCity.Name = "LabelBillingCity"
            Me.LabelBillingCity.Size = New System.Drawing.Size(98, 20)
            Me.LabelBillingCity.TabIndex = 133
            Me.LabelBillingCity.Text = "City:"
            Me.LabelBillingCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelBillingState
            '
            Me.LabelBillingState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelBillingState.Location = New System.Drawing.Point(8, 179)
            Me.LabelBillingState.Name = "LabelBillingState"
            Me.LabelBillingState.Size = New System.Drawing.Size(75, 20)
            Me.LabelBillingState.TabIndex = 132
            Me.LabelBillingState.Text = "State/Region:"
            Me.LabelBillingState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelBillingCountry
            '
            Me.LabelBillingCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelBillingCountry.Location = New System.Drawing.Point(8, 151)
            Me.LabelBillingCountry.Name = "LabelBillingCountry"
            Me.LabelBillingCountry.Size = New System.Drawing.Size(98, 20)
            Me.LabelBillingCountry.TabIndex = 131
            Me.LabelBillingCountry.Text = "Country:"
            Me.LabelBillingCountry.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelBillingAddress
            '
            Me.LabelBillingAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelBillingAddress.Location = New System.Drawing.Point(8, 56)
            Me.LabelBillingAddress.Name = "LabelBillingAddress"
            Me.LabelBillingAddress.Size = New System.Drawing.Size(98, 20)
            Me.LabelBillingAddress.TabIndex = 130
            Me.LabelBillingAddress.Text = " Address:"
            Me.LabelBillingAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'UiGroupBoxShippingAddress
            '
            Me.UiGroupBoxShippingAddress.Controls.Add(Me.ShippingCountryComboBox)
            Me.UiGroupBoxShippingAddress.Controls.Add(Me.ShippingStateComboBox)
            Me.UiGroupBoxShippingAddress.Controls.Add(Me.ShippingZipEditBox)
            Me.UiGroupBoxShippingAddress.Controls.Add(Me.ShippingCityEditBox)
            Me.UiGroupBoxShippingAddress.Controls.Add(Me.ShippingAddressEditBox)
            Me.UiGroupBoxShippingAddress.Controls.Add(Me.LabelShippingZip)
            Me.UiGroupBoxShippingAddress.Controls.Add(Me.LabelShippingCity)
            Me.UiGroupBoxShippingAddress.Controls.Add(Me.LabelShippingState)
            Me.UiGroupBoxShippingAddress.Controls.Add(Me.LabelShippingCountry)
            Me.UiGroupBoxShippingAddress.Controls.Add(Me.LabelMailingAddress)
            Me.UiGroupBoxShippingAddress.Controls.Add(Me.ShippingSameCheckBox)
            Me.UiGroupBoxShippingAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiGroupBoxShippingAddress.FrameStyle = Janus.Windows.EditControls.FrameStyle.Group
            Me.UiGroupBoxShippingAddress.Location = New System.Drawing.Point(8, 0)
            Me.UiGroupBoxShippingAddress.Name = "UiGroupBoxShippingAddress"
            Me.UiGroupBoxShippingAddress.Padding = New System.Windows.Forms.Padding(10, 15, 10, 10)
            Me.UiGroupBoxShippingAddress.Size = New System.Drawing.Size(296, 206)
            Me.UiGroupBoxShippingAddress.TabIndex = 2
            Me.UiGroupBoxShippingAddress.Text = "Shipping Address"
            '
            'ShippingCountryComboBox
            '
            Me.ShippingCountryComboBox.AllowDelete = False
            Me.ShippingCountryComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ShippingCountryComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingCountryComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingCountryComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ShippingCountryComboBox, Obtavo.Windows.Forms.DataTypeConstants.[String])
            GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
            Me.ShippingCountryComboBox.DesignTimeLayout = GridEXLayout3
            Me.ShippingCountryComboBox.DisplayMember = "Id"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShippingCountryComboBox, "General==>Shipping Country")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShippingCountryComboBox, "")
            Me.MainErrorProvider.SetError(Me.ShippingCountryComboBox, "General==>Shipping Country is required.")
            Me.ShippingCountryComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ShippingCountryComboBox.IsMouseWheelEnabled = True
            Me.InitializeComponentPart2()
            Me.InitializeComponentPart3()
            Me.InitializeComponentPart4()
            Me.InitializeComponentPart5()
        End Sub

#End Region

    End Class
End Namespace
