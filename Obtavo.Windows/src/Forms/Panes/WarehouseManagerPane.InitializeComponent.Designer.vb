Imports Obtavo.BusinessLogic

Namespace Forms.Panes
Public Partial Class WarehouseManagerPane
     Inherits GenericPane

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim GridEXLayout17 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim GridEXLayout18 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim GridEXLayout19 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim GridEXLayout20 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim GridEXLayout21 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim GridEXLayout22 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim ManagerAlias_Layout_0 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim Asset_Layout_0 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WarehouseManagerPane))
    Me.ContentPanel = New System.Windows.Forms.Panel
    Me.UiTabManagerDefinition = New Janus.Windows.UI.Tab.UITab
    Me.UiTabPageGeneral = New Janus.Windows.UI.Tab.UITabPage
    Me.PanelShippingAndBillingAddresses = New System.Windows.Forms.Panel
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.BillingAddressGroupBox = New Janus.Windows.EditControls.UIGroupBox
    Me.BillingCountryComboBox = New Obtavo.Windows.Forms.ComboBox
    Me.BillingStateComboBox = New Obtavo.Windows.Forms.ComboBox
    Me.BillingZipEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.BillingCityEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.BillingAddressEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.BillingSameCheckBox = New Janus.Windows.EditControls.UICheckBox
    Me.BillingZipLabel = New System.Windows.Forms.Label
    Me.BillingCityLabel = New System.Windows.Forms.Label
    Me.BillingCountryLabel = New System.Windows.Forms.Label
    Me.BillingAddressLabel = New System.Windows.Forms.Label
    Me.BillingStateLabel = New System.Windows.Forms.Label
    Me.ShippingAddressGroupBox = New Janus.Windows.EditControls.UIGroupBox
    Me.ShippingCountryComboBox = New Obtavo.Windows.Forms.ComboBox
    Me.ShippingStateComboBox = New Obtavo.Windows.Forms.ComboBox
    Me.ShippingZipEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.ShippingCityEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.ShippingAddressEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.ShippingZipLabel = New System.Windows.Forms.Label
    Me.ShippingCityLabel = New System.Windows.Forms.Label
    Me.ShippingStateLabel = New System.Windows.Forms.Label
    Me.ShippingCountryLabel = New System.Windows.Forms.Label
    Me.MailingAddressLabel = New System.Windows.Forms.Label
    Me.ShippingSameCheckBox = New Janus.Windows.EditControls.UICheckBox
    Me.GeneralGroupBox = New Janus.Windows.EditControls.UIGroupBox
    Me.CountryComboBox = New Obtavo.Windows.Forms.ComboBox
    Me.StateComboBox = New Obtavo.Windows.Forms.ComboBox
    Me.WebPageEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.WebPageLabel = New System.Windows.Forms.Label
    Me.OfficeFaxEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.OfficeFaxLabel = New System.Windows.Forms.Label
    Me.OfficePhoneEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.OfficePhoneLabel = New System.Windows.Forms.Label
    Me.LastNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.ZipEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.CityEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.AddressEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.NameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
    Me.LastNameLabel = New System.Windows.Forms.Label
    Me.ZipLabel = New System.Windows.Forms.Label
    Me.StateLabel = New System.Windows.Forms.Label
    Me.CityLabel = New System.Windows.Forms.Label
    Me.CountryLabel = New System.Windows.Forms.Label
    Me.AddressLabel = New System.Windows.Forms.Label
    Me.NameLabel = New System.Windows.Forms.Label
    Me.UiTabPageDetails = New Janus.Windows.UI.Tab.UITabPage
    Me.PanelOwnerRelatedWarehouses = New System.Windows.Forms.Panel
    Me.UiGroupBoxAliases = New Janus.Windows.EditControls.UIGroupBox
    Me.AddAliasButton = New Janus.Windows.EditControls.UIButton
    Me.EditAliasButton = New Janus.Windows.EditControls.UIButton
    Me.DataGridAlias = New Obtavo.Windows.Forms.DataGrid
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
    Me.ContactNameLabel = New System.Windows.Forms.Label
    Me.TitleLabel = New System.Windows.Forms.Label
    Me.ProfessionLabel = New System.Windows.Forms.Label
    Me.DepartmentLabel = New System.Windows.Forms.Label
    Me.OfficeLabel = New System.Windows.Forms.Label
    Me.MobilePhoneLabel = New System.Windows.Forms.Label
    Me.ContactEmailLabel = New System.Windows.Forms.Label
    Me.BirthdayLabel = New System.Windows.Forms.Label
    Me.AssistantNameLabel = New System.Windows.Forms.Label
    Me.ManagerNameLabel = New System.Windows.Forms.Label
    Me.UiTabPageCounters = New Janus.Windows.UI.Tab.UITabPage
    Me.PanelCounters = New System.Windows.Forms.Panel
    Me.ManagerCountersDataGrid = New Obtavo.Windows.Forms.DataGrid
    Me.MainPanel = New System.Windows.Forms.Panel
    Me.MainErrorSplitter = New System.Windows.Forms.Splitter
    Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
    Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
    Me.ExpandCollapseCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
    Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
    Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
    Me.UiCommandBarWarehouseManager = New Janus.Windows.UI.CommandBars.UICommandBar
    Me.CommandSaveandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
    Me.CommandExit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
    Me.Separator3 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
    Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
    Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
    Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
    Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
    Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
    Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
    Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
    Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
    Me.CommandSaveandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
    Me.CommandExpand = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
    Me.CommandCollapse = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
    Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
    Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
    Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
    Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
    Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
    Me.CommandViewGroupBy2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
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
    Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
    Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
    Me.ContentPanel.SuspendLayout()
    CType(Me.UiTabManagerDefinition, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UiTabManagerDefinition.SuspendLayout()
    Me.UiTabPageGeneral.SuspendLayout()
    Me.PanelShippingAndBillingAddresses.SuspendLayout()
    Me.Panel1.SuspendLayout()
    CType(Me.BillingAddressGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BillingAddressGroupBox.SuspendLayout()
    CType(Me.ShippingAddressGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.ShippingAddressGroupBox.SuspendLayout()
    CType(Me.GeneralGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GeneralGroupBox.SuspendLayout()
    Me.UiTabPageDetails.SuspendLayout()
    Me.PanelOwnerRelatedWarehouses.SuspendLayout()
    CType(Me.UiGroupBoxAliases, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UiGroupBoxAliases.SuspendLayout()
    CType(Me.DataGridAlias, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UiGroupBoxDetails, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UiGroupBoxDetails.SuspendLayout()
    Me.UiTabPageCounters.SuspendLayout()
    Me.PanelCounters.SuspendLayout()
    CType(Me.ManagerCountersDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.MainPanel.SuspendLayout()
    CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TopRebar1.SuspendLayout()
    CType(Me.ExpandCollapseCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UiCommandBarWarehouseManager, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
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
    'ContentPanel
    '
    Me.ContentPanel.Controls.Add(Me.UiTabManagerDefinition)
    Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
    Me.ContentPanel.Name = "ContentPanel"
    Me.ContentPanel.Size = New System.Drawing.Size(648, 511)
    Me.ContentPanel.TabIndex = 3
    '
    'UiTabManagerDefinition
    '
    Me.UiTabManagerDefinition.Controls.Add(Me.UiTabPageGeneral)
    Me.UiTabManagerDefinition.Controls.Add(Me.UiTabPageDetails)
    Me.UiTabManagerDefinition.Controls.Add(Me.UiTabPageCounters)
    Me.UiTabManagerDefinition.Dock = System.Windows.Forms.DockStyle.Fill
    Me.UiTabManagerDefinition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UiTabManagerDefinition.Location = New System.Drawing.Point(0, 0)
    Me.UiTabManagerDefinition.Name = "UiTabManagerDefinition"
    Me.UiTabManagerDefinition.Size = New System.Drawing.Size(648, 511)
    Me.UiTabManagerDefinition.TabIndex = 0
    Me.UiTabManagerDefinition.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPageGeneral, Me.UiTabPageDetails, Me.UiTabPageCounters})
    Me.UiTabManagerDefinition.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
    '
    'UiTabPageGeneral
    '
    Me.UiTabPageGeneral.AutoScroll = True
    Me.UiTabPageGeneral.AutoScrollMargin = New System.Drawing.Size(10, 10)
    Me.UiTabPageGeneral.AutoScrollMinSize = New System.Drawing.Size(600, 455)
    Me.UiTabPageGeneral.Controls.Add(Me.PanelShippingAndBillingAddresses)
    Me.UiTabPageGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UiTabPageGeneral.Location = New System.Drawing.Point(1, 21)
    Me.UiTabPageGeneral.Name = "UiTabPageGeneral"
    Me.UiTabPageGeneral.Padding = New System.Windows.Forms.Padding(5)
    Me.UiTabPageGeneral.Size = New System.Drawing.Size(646, 489)
    Me.UiTabPageGeneral.TabIndex = 0
    Me.UiTabPageGeneral.Text = "General"
    '
    'PanelShippingAndBillingAddresses
    '
    Me.PanelShippingAndBillingAddresses.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
    Me.PanelShippingAndBillingAddresses.Controls.Add(Me.Panel1)
    Me.PanelShippingAndBillingAddresses.Controls.Add(Me.GeneralGroupBox)
    Me.PanelShippingAndBillingAddresses.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelShippingAndBillingAddresses.Location = New System.Drawing.Point(5, 5)
    Me.PanelShippingAndBillingAddresses.Name = "PanelShippingAndBillingAddresses"
    Me.PanelShippingAndBillingAddresses.Padding = New System.Windows.Forms.Padding(5)
    Me.PanelShippingAndBillingAddresses.Size = New System.Drawing.Size(636, 479)
    Me.PanelShippingAndBillingAddresses.TabIndex = 1
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.BillingAddressGroupBox)
    Me.Panel1.Controls.Add(Me.ShippingAddressGroupBox)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel1.Location = New System.Drawing.Point(5, 241)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(626, 213)
    Me.Panel1.TabIndex = 172
    '
    'BillingAddressGroupBox
    '
    Me.BillingAddressGroupBox.Controls.Add(Me.BillingCountryComboBox)
    Me.BillingAddressGroupBox.Controls.Add(Me.BillingStateComboBox)
    Me.BillingAddressGroupBox.Controls.Add(Me.BillingZipEditBox)
    Me.BillingAddressGroupBox.Controls.Add(Me.BillingCityEditBox)
    Me.BillingAddressGroupBox.Controls.Add(Me.BillingAddressEditBox)
    Me.BillingAddressGroupBox.Controls.Add(Me.BillingSameCheckBox)
    Me.BillingAddressGroupBox.Controls.Add(Me.BillingZipLabel)
    Me.BillingAddressGroupBox.Controls.Add(Me.BillingCityLabel)
    Me.BillingAddressGroupBox.Controls.Add(Me.BillingCountryLabel)
    Me.BillingAddressGroupBox.Controls.Add(Me.BillingAddressLabel)
    Me.BillingAddressGroupBox.Controls.Add(Me.BillingStateLabel)
    Me.BillingAddressGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BillingAddressGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Single
    Me.BillingAddressGroupBox.ImeMode = System.Windows.Forms.ImeMode.[On]
    Me.BillingAddressGroupBox.Location = New System.Drawing.Point(321, 0)
    Me.BillingAddressGroupBox.Name = "BillingAddressGroupBox"
    Me.BillingAddressGroupBox.Size = New System.Drawing.Size(296, 206)
    Me.BillingAddressGroupBox.TabIndex = 171
    Me.BillingAddressGroupBox.Text = "Billing Address"
    '
    'BillingCountryComboBox
    '
    Me.BillingCountryComboBox.AllowDelete = False
    Me.BillingCountryComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.BillingCountryComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillingCountryComboBox, True)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillingCountryComboBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.BillingCountryComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    GridEXLayout17.LayoutString = resources.GetString("GridEXLayout17.LayoutString")
    Me.BillingCountryComboBox.DesignTimeLayout = GridEXLayout17
    Me.BillingCountryComboBox.DisplayMember = "Description"
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillingCountryComboBox, "General==>Billing Country")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillingCountryComboBox, "")
    Me.MainErrorProvider.SetError(Me.BillingCountryComboBox, "General==>Billing Country is required.")
    Me.BillingCountryComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
    Me.BillingCountryComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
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
    Me.MainErrorTextBoxValidator.SetDataType(Me.BillingStateComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    GridEXLayout18.LayoutString = resources.GetString("GridEXLayout18.LayoutString")
    Me.BillingStateComboBox.DesignTimeLayout = GridEXLayout18
    Me.BillingStateComboBox.DisplayMember = "Description"
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillingStateComboBox, "General==>Billing State")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillingStateComboBox, "")
    Me.BillingStateComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
    Me.BillingStateComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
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
    Me.MainErrorTextBoxValidator.SetDataType(Me.BillingZipEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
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
    Me.BillingZipEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'BillingCityEditBox
    '
    Me.BillingCityEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.BillingCityEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillingCityEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillingCityEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.BillingCityEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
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
    Me.BillingCityEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'BillingAddressEditBox
    '
    Me.BillingAddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.BillingAddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillingAddressEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillingAddressEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.BillingAddressEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillingAddressEditBox, "General==>Billing Address")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillingAddressEditBox, "")
    Me.MainErrorProvider.SetError(Me.BillingAddressEditBox, "General==>Billing Address is required.")
    Me.BillingAddressEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.BillingAddressEditBox.Location = New System.Drawing.Point(90, 47)
    Me.BillingAddressEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.BillingAddressEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.BillingAddressEditBox, "")
    Me.BillingAddressEditBox.Multiline = True
    Me.BillingAddressEditBox.Name = "BillingAddressEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.BillingAddressEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.BillingAddressEditBox, True)
    Me.BillingAddressEditBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.BillingAddressEditBox.Size = New System.Drawing.Size(180, 40)
    Me.BillingAddressEditBox.TabIndex = 18
    Me.BillingAddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'BillingSameCheckBox
    '
    Me.BillingSameCheckBox.BackColor = System.Drawing.Color.Transparent
    Me.BillingSameCheckBox.Checked = True
    Me.BillingSameCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
    Me.BillingSameCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.BillingSameCheckBox.Location = New System.Drawing.Point(8, 19)
    Me.BillingSameCheckBox.Name = "BillingSameCheckBox"
    Me.BillingSameCheckBox.Size = New System.Drawing.Size(202, 23)
    Me.BillingSameCheckBox.TabIndex = 17
    Me.BillingSameCheckBox.Text = "Same as Mailing Address"
    '
    'BillingZipLabel
    '
    Me.BillingZipLabel.BackColor = System.Drawing.Color.Transparent
    Me.BillingZipLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.BillingZipLabel.Location = New System.Drawing.Point(8, 123)
    Me.BillingZipLabel.Name = "BillingZipLabel"
    Me.BillingZipLabel.Size = New System.Drawing.Size(100, 20)
    Me.BillingZipLabel.TabIndex = 134
    Me.BillingZipLabel.Text = "Zip Code:"
    Me.BillingZipLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'BillingCityLabel
    '
    Me.BillingCityLabel.BackColor = System.Drawing.Color.Transparent
    Me.BillingCityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.BillingCityLabel.Location = New System.Drawing.Point(8, 95)
    Me.BillingCityLabel.Name = "BillingCityLabel"
    Me.BillingCityLabel.Size = New System.Drawing.Size(100, 20)
    Me.BillingCityLabel.TabIndex = 133
    Me.BillingCityLabel.Text = "City:"
    Me.BillingCityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'BillingCountryLabel
    '
    Me.BillingCountryLabel.BackColor = System.Drawing.Color.Transparent
    Me.BillingCountryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.BillingCountryLabel.Location = New System.Drawing.Point(8, 151)
    Me.BillingCountryLabel.Name = "BillingCountryLabel"
    Me.BillingCountryLabel.Size = New System.Drawing.Size(100, 20)
    Me.BillingCountryLabel.TabIndex = 131
    Me.BillingCountryLabel.Text = "Country:"
    Me.BillingCountryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'BillingAddressLabel
    '
    Me.BillingAddressLabel.BackColor = System.Drawing.Color.Transparent
    Me.BillingAddressLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.BillingAddressLabel.Location = New System.Drawing.Point(8, 56)
    Me.BillingAddressLabel.Name = "BillingAddressLabel"
    Me.BillingAddressLabel.Size = New System.Drawing.Size(100, 20)
    Me.BillingAddressLabel.TabIndex = 130
    Me.BillingAddressLabel.Text = " Address:"
    Me.BillingAddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'BillingStateLabel
    '
    Me.BillingStateLabel.BackColor = System.Drawing.Color.Transparent
    Me.BillingStateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.BillingStateLabel.Location = New System.Drawing.Point(8, 179)
    Me.BillingStateLabel.Name = "BillingStateLabel"
    Me.BillingStateLabel.Size = New System.Drawing.Size(100, 20)
    Me.BillingStateLabel.TabIndex = 132
    Me.BillingStateLabel.Text = "State/Region:"
    Me.BillingStateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'ShippingAddressGroupBox
    '
    Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingCountryComboBox)
    Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingStateComboBox)
    Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingZipEditBox)
    Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingCityEditBox)
    Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingAddressEditBox)
    Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingZipLabel)
    Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingCityLabel)
    Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingStateLabel)
    Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingCountryLabel)
    Me.ShippingAddressGroupBox.Controls.Add(Me.MailingAddressLabel)
    Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingSameCheckBox)
    Me.ShippingAddressGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ShippingAddressGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Single
    Me.ShippingAddressGroupBox.Location = New System.Drawing.Point(0, 0)
    Me.ShippingAddressGroupBox.Name = "ShippingAddressGroupBox"
    Me.ShippingAddressGroupBox.Padding = New System.Windows.Forms.Padding(10, 15, 10, 10)
    Me.ShippingAddressGroupBox.Size = New System.Drawing.Size(296, 206)
    Me.ShippingAddressGroupBox.TabIndex = 170
    Me.ShippingAddressGroupBox.Text = "Shipping Address"
    '
    'ShippingCountryComboBox
    '
    Me.ShippingCountryComboBox.AllowDelete = False
    Me.ShippingCountryComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.ShippingCountryComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingCountryComboBox, True)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingCountryComboBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.ShippingCountryComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    GridEXLayout19.LayoutString = resources.GetString("GridEXLayout19.LayoutString")
    Me.ShippingCountryComboBox.DesignTimeLayout = GridEXLayout19
    Me.ShippingCountryComboBox.DisplayMember = "Description"
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShippingCountryComboBox, "General==>Shipping Country")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShippingCountryComboBox, "")
    Me.MainErrorProvider.SetError(Me.ShippingCountryComboBox, "General==>Shipping Country is required.")
    Me.ShippingCountryComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ShippingCountryComboBox.Location = New System.Drawing.Point(90, 151)
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShippingCountryComboBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.ShippingCountryComboBox, "")
    Me.ShippingCountryComboBox.Name = "ShippingCountryComboBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingCountryComboBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.ShippingCountryComboBox, True)
    Me.ShippingCountryComboBox.SelectedItem = Nothing
    Me.ShippingCountryComboBox.SelectedObject = Nothing
    Me.ShippingCountryComboBox.Size = New System.Drawing.Size(180, 20)
    Me.ShippingCountryComboBox.SortName = Nothing
    Me.ShippingCountryComboBox.TabIndex = 15
    Me.ShippingCountryComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    Me.ShippingCountryComboBox.Value = Nothing
    Me.ShippingCountryComboBox.ValueMember = "Id"
    Me.ShippingCountryComboBox.WasSelected = False
    '
    'ShippingStateComboBox
    '
    Me.ShippingStateComboBox.AllowDelete = False
    Me.ShippingStateComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.ShippingStateComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingStateComboBox, True)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingStateComboBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.ShippingStateComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    GridEXLayout20.LayoutString = resources.GetString("GridEXLayout20.LayoutString")
    Me.ShippingStateComboBox.DesignTimeLayout = GridEXLayout20
    Me.ShippingStateComboBox.DisplayMember = "Description"
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShippingStateComboBox, "General==>Shipping State")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShippingStateComboBox, "")
    Me.ShippingStateComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ShippingStateComboBox.Location = New System.Drawing.Point(90, 179)
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShippingStateComboBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.ShippingStateComboBox, "")
    Me.ShippingStateComboBox.Name = "ShippingStateComboBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingStateComboBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.ShippingStateComboBox, False)
    Me.ShippingStateComboBox.SelectedItem = Nothing
    Me.ShippingStateComboBox.SelectedObject = Nothing
    Me.ShippingStateComboBox.Size = New System.Drawing.Size(180, 20)
    Me.ShippingStateComboBox.SortName = Nothing
    Me.ShippingStateComboBox.TabIndex = 16
    Me.ShippingStateComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    Me.ShippingStateComboBox.Value = Nothing
    Me.ShippingStateComboBox.ValueMember = "Id"
    Me.ShippingStateComboBox.WasSelected = False
    '
    'ShippingZipEditBox
    '
    Me.ShippingZipEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.ShippingZipEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingZipEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingZipEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.ShippingZipEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShippingZipEditBox, "General==>Shipping Zip Code")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShippingZipEditBox, "")
    Me.MainErrorProvider.SetError(Me.ShippingZipEditBox, "General==>Shipping Zip Code is required.")
    Me.ShippingZipEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ShippingZipEditBox.Location = New System.Drawing.Point(90, 123)
    Me.ShippingZipEditBox.MaxLength = 15
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShippingZipEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.ShippingZipEditBox, "")
    Me.ShippingZipEditBox.Name = "ShippingZipEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingZipEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.ShippingZipEditBox, True)
    Me.ShippingZipEditBox.Size = New System.Drawing.Size(180, 20)
    Me.ShippingZipEditBox.TabIndex = 14
    Me.ShippingZipEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'ShippingCityEditBox
    '
    Me.ShippingCityEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.ShippingCityEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingCityEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingCityEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.ShippingCityEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShippingCityEditBox, "General==>Shipping City")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShippingCityEditBox, "")
    Me.MainErrorProvider.SetError(Me.ShippingCityEditBox, "General==>Shipping City is required.")
    Me.ShippingCityEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ShippingCityEditBox.Location = New System.Drawing.Point(90, 95)
    Me.ShippingCityEditBox.MaxLength = 20
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShippingCityEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.ShippingCityEditBox, "")
    Me.ShippingCityEditBox.Name = "ShippingCityEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingCityEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.ShippingCityEditBox, True)
    Me.ShippingCityEditBox.Size = New System.Drawing.Size(180, 20)
    Me.ShippingCityEditBox.TabIndex = 13
    Me.ShippingCityEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'ShippingAddressEditBox
    '
    Me.ShippingAddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.ShippingAddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingAddressEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingAddressEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.ShippingAddressEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShippingAddressEditBox, "General==>Shipping Address")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShippingAddressEditBox, "")
    Me.MainErrorProvider.SetError(Me.ShippingAddressEditBox, "General==>Shipping Address is required.")
    Me.ShippingAddressEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ShippingAddressEditBox.Location = New System.Drawing.Point(90, 47)
    Me.ShippingAddressEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShippingAddressEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.ShippingAddressEditBox, "")
    Me.ShippingAddressEditBox.Multiline = True
    Me.ShippingAddressEditBox.Name = "ShippingAddressEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingAddressEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.ShippingAddressEditBox, True)
    Me.ShippingAddressEditBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.ShippingAddressEditBox.Size = New System.Drawing.Size(180, 40)
    Me.ShippingAddressEditBox.TabIndex = 12
    Me.ShippingAddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'ShippingZipLabel
    '
    Me.ShippingZipLabel.BackColor = System.Drawing.Color.Transparent
    Me.ShippingZipLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ShippingZipLabel.Location = New System.Drawing.Point(8, 123)
    Me.ShippingZipLabel.Name = "ShippingZipLabel"
    Me.ShippingZipLabel.Size = New System.Drawing.Size(100, 20)
    Me.ShippingZipLabel.TabIndex = 113
    Me.ShippingZipLabel.Text = "Zip Code:"
    Me.ShippingZipLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'ShippingCityLabel
    '
    Me.ShippingCityLabel.BackColor = System.Drawing.Color.Transparent
    Me.ShippingCityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ShippingCityLabel.Location = New System.Drawing.Point(8, 95)
    Me.ShippingCityLabel.Name = "ShippingCityLabel"
    Me.ShippingCityLabel.Size = New System.Drawing.Size(100, 20)
    Me.ShippingCityLabel.TabIndex = 112
    Me.ShippingCityLabel.Text = "City:"
    Me.ShippingCityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'ShippingStateLabel
    '
    Me.ShippingStateLabel.BackColor = System.Drawing.Color.Transparent
    Me.ShippingStateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ShippingStateLabel.Location = New System.Drawing.Point(8, 179)
    Me.ShippingStateLabel.Name = "ShippingStateLabel"
    Me.ShippingStateLabel.Size = New System.Drawing.Size(100, 20)
    Me.ShippingStateLabel.TabIndex = 111
    Me.ShippingStateLabel.Text = "State/Region:"
    Me.ShippingStateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'ShippingCountryLabel
    '
    Me.ShippingCountryLabel.BackColor = System.Drawing.Color.Transparent
    Me.ShippingCountryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ShippingCountryLabel.Location = New System.Drawing.Point(8, 151)
    Me.ShippingCountryLabel.Name = "ShippingCountryLabel"
    Me.ShippingCountryLabel.Size = New System.Drawing.Size(100, 20)
    Me.ShippingCountryLabel.TabIndex = 110
    Me.ShippingCountryLabel.Text = "Country:"
    Me.ShippingCountryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'MailingAddressLabel
    '
    Me.MailingAddressLabel.BackColor = System.Drawing.Color.Transparent
    Me.MailingAddressLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MailingAddressLabel.Location = New System.Drawing.Point(8, 56)
    Me.MailingAddressLabel.Name = "MailingAddressLabel"
    Me.MailingAddressLabel.Size = New System.Drawing.Size(100, 20)
    Me.MailingAddressLabel.TabIndex = 109
    Me.MailingAddressLabel.Text = " Address:"
    Me.MailingAddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'ShippingSameCheckBox
    '
    Me.ShippingSameCheckBox.BackColor = System.Drawing.Color.Transparent
    Me.ShippingSameCheckBox.Checked = True
    Me.ShippingSameCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
    Me.ShippingSameCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ShippingSameCheckBox.Location = New System.Drawing.Point(8, 19)
    Me.ShippingSameCheckBox.Name = "ShippingSameCheckBox"
    Me.ShippingSameCheckBox.Size = New System.Drawing.Size(206, 23)
    Me.ShippingSameCheckBox.TabIndex = 11
    Me.ShippingSameCheckBox.Text = "Same as Mailing Address"
    '
    'GeneralGroupBox
    '
    Me.GeneralGroupBox.Controls.Add(Me.CountryComboBox)
    Me.GeneralGroupBox.Controls.Add(Me.StateComboBox)
    Me.GeneralGroupBox.Controls.Add(Me.WebPageEditBox)
    Me.GeneralGroupBox.Controls.Add(Me.WebPageLabel)
    Me.GeneralGroupBox.Controls.Add(Me.OfficeFaxEditBox)
    Me.GeneralGroupBox.Controls.Add(Me.OfficeFaxLabel)
    Me.GeneralGroupBox.Controls.Add(Me.OfficePhoneEditBox)
    Me.GeneralGroupBox.Controls.Add(Me.OfficePhoneLabel)
    Me.GeneralGroupBox.Controls.Add(Me.LastNameEditBox)
    Me.GeneralGroupBox.Controls.Add(Me.ZipEditBox)
    Me.GeneralGroupBox.Controls.Add(Me.CityEditBox)
    Me.GeneralGroupBox.Controls.Add(Me.AddressEditBox)
    Me.GeneralGroupBox.Controls.Add(Me.NameEditBox)
    Me.GeneralGroupBox.Controls.Add(Me.LastNameLabel)
    Me.GeneralGroupBox.Controls.Add(Me.ZipLabel)
    Me.GeneralGroupBox.Controls.Add(Me.StateLabel)
    Me.GeneralGroupBox.Controls.Add(Me.CityLabel)
    Me.GeneralGroupBox.Controls.Add(Me.CountryLabel)
    Me.GeneralGroupBox.Controls.Add(Me.AddressLabel)
    Me.GeneralGroupBox.Controls.Add(Me.NameLabel)
    Me.GeneralGroupBox.Dock = System.Windows.Forms.DockStyle.Top
    Me.GeneralGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GeneralGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Single
    Me.GeneralGroupBox.Location = New System.Drawing.Point(5, 5)
    Me.GeneralGroupBox.Name = "GeneralGroupBox"
    Me.GeneralGroupBox.Size = New System.Drawing.Size(626, 236)
    Me.GeneralGroupBox.TabIndex = 0
    Me.GeneralGroupBox.Text = "Business Details"
    '
    'CountryComboBox
    '
    Me.CountryComboBox.AllowDelete = False
    Me.CountryComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.CountryComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CountryComboBox, True)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CountryComboBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.CountryComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    GridEXLayout21.LayoutString = resources.GetString("GridEXLayout21.LayoutString")
    Me.CountryComboBox.DesignTimeLayout = GridEXLayout21
    Me.CountryComboBox.DisplayMember = "Description"
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.CountryComboBox, "General==>Country")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.CountryComboBox, "")
    Me.MainErrorProvider.SetError(Me.CountryComboBox, "General==>Country is required.")
    Me.CountryComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CountryComboBox.Location = New System.Drawing.Point(90, 182)
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.CountryComboBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.CountryComboBox, "")
    Me.CountryComboBox.Name = "CountryComboBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CountryComboBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.CountryComboBox, True)
    Me.CountryComboBox.SelectedItem = Nothing
    Me.CountryComboBox.SelectedObject = Nothing
    Me.CountryComboBox.Size = New System.Drawing.Size(180, 20)
    Me.CountryComboBox.SortName = Nothing
    Me.CountryComboBox.TabIndex = 6
    Me.CountryComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    Me.CountryComboBox.Value = Nothing
    Me.CountryComboBox.ValueMember = "Id"
    Me.CountryComboBox.WasSelected = False
    '
    'StateComboBox
    '
    Me.StateComboBox.AllowDelete = False
    Me.StateComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.StateComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.StateComboBox, True)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.StateComboBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.StateComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    GridEXLayout22.LayoutString = resources.GetString("GridEXLayout22.LayoutString")
    Me.StateComboBox.DesignTimeLayout = GridEXLayout22
    Me.StateComboBox.DisplayMember = "Description"
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.StateComboBox, "State")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.StateComboBox, "")
    Me.StateComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.StateComboBox.Location = New System.Drawing.Point(90, 209)
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.StateComboBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.StateComboBox, "")
    Me.StateComboBox.Name = "StateComboBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.StateComboBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.StateComboBox, False)
    Me.StateComboBox.SelectedItem = Nothing
    Me.StateComboBox.SelectedObject = Nothing
    Me.StateComboBox.Size = New System.Drawing.Size(180, 20)
    Me.StateComboBox.SortName = Nothing
    Me.StateComboBox.TabIndex = 7
    Me.StateComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    Me.StateComboBox.Value = Nothing
    Me.StateComboBox.ValueMember = "Id"
    Me.StateComboBox.WasSelected = False
    '
    'WebPageEditBox
    '
    Me.WebPageEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.WebPageEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.WebPageEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.WebPageEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.WebPageEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.WebPageEditBox, "General==>Office Web Page")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.WebPageEditBox, "")
    Me.WebPageEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.WebPageEditBox.Location = New System.Drawing.Point(410, 78)
    Me.WebPageEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.WebPageEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.WebPageEditBox, "")
    Me.WebPageEditBox.Name = "WebPageEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.WebPageEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.WebPageEditBox, False)
    Me.WebPageEditBox.Size = New System.Drawing.Size(180, 20)
    Me.WebPageEditBox.TabIndex = 10
    Me.WebPageEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'WebPageLabel
    '
    Me.WebPageLabel.BackColor = System.Drawing.Color.Transparent
    Me.WebPageLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.WebPageLabel.Location = New System.Drawing.Point(328, 76)
    Me.WebPageLabel.Name = "WebPageLabel"
    Me.WebPageLabel.Size = New System.Drawing.Size(100, 20)
    Me.WebPageLabel.TabIndex = 123
    Me.WebPageLabel.Text = "Web Page:"
    Me.WebPageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'OfficeFaxEditBox
    '
    Me.OfficeFaxEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.OfficeFaxEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.OfficeFaxEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.OfficeFaxEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.OfficeFaxEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.OfficeFaxEditBox, "General==>Office Fax")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.OfficeFaxEditBox, "")
    Me.OfficeFaxEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.OfficeFaxEditBox.Location = New System.Drawing.Point(410, 51)
    Me.OfficeFaxEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.OfficeFaxEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.OfficeFaxEditBox, "")
    Me.OfficeFaxEditBox.Name = "OfficeFaxEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.OfficeFaxEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.OfficeFaxEditBox, False)
    Me.OfficeFaxEditBox.Size = New System.Drawing.Size(180, 20)
    Me.OfficeFaxEditBox.TabIndex = 9
    Me.OfficeFaxEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'OfficeFaxLabel
    '
    Me.OfficeFaxLabel.BackColor = System.Drawing.Color.Transparent
    Me.OfficeFaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.OfficeFaxLabel.Location = New System.Drawing.Point(328, 50)
    Me.OfficeFaxLabel.Name = "OfficeFaxLabel"
    Me.OfficeFaxLabel.Size = New System.Drawing.Size(100, 20)
    Me.OfficeFaxLabel.TabIndex = 121
    Me.OfficeFaxLabel.Text = "Office Fax:"
    Me.OfficeFaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'OfficePhoneEditBox
    '
    Me.OfficePhoneEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.OfficePhoneEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.OfficePhoneEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.OfficePhoneEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.OfficePhoneEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.OfficePhoneEditBox, "General==>Office Phone")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.OfficePhoneEditBox, "")
    Me.OfficePhoneEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.OfficePhoneEditBox.Location = New System.Drawing.Point(410, 24)
    Me.OfficePhoneEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.OfficePhoneEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.OfficePhoneEditBox, "")
    Me.OfficePhoneEditBox.Name = "OfficePhoneEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.OfficePhoneEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.OfficePhoneEditBox, False)
    Me.OfficePhoneEditBox.Size = New System.Drawing.Size(180, 20)
    Me.OfficePhoneEditBox.TabIndex = 8
    Me.OfficePhoneEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'OfficePhoneLabel
    '
    Me.OfficePhoneLabel.BackColor = System.Drawing.Color.Transparent
    Me.OfficePhoneLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.OfficePhoneLabel.Location = New System.Drawing.Point(328, 24)
    Me.OfficePhoneLabel.Name = "OfficePhoneLabel"
    Me.OfficePhoneLabel.Size = New System.Drawing.Size(100, 20)
    Me.OfficePhoneLabel.TabIndex = 119
    Me.OfficePhoneLabel.Text = "Office Phone:"
    Me.OfficePhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LastNameEditBox
    '
    Me.LastNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.LastNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.LastNameEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.LastNameEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.LastNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.LastNameEditBox, "General==>Initials")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.LastNameEditBox, "")
    Me.LastNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LastNameEditBox.Location = New System.Drawing.Point(90, 52)
    Me.LastNameEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.LastNameEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.LastNameEditBox, "")
    Me.LastNameEditBox.Name = "LastNameEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.LastNameEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.LastNameEditBox, False)
    Me.LastNameEditBox.Size = New System.Drawing.Size(180, 20)
    Me.LastNameEditBox.TabIndex = 2
    Me.LastNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'ZipEditBox
    '
    Me.ZipEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.ZipEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ZipEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ZipEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.ZipEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.ZipEditBox, "General==>Office Zip Code")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.ZipEditBox, "")
    Me.MainErrorProvider.SetError(Me.ZipEditBox, "General==>Office Zip Code is required.")
    Me.ZipEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ZipEditBox.Location = New System.Drawing.Point(90, 155)
    Me.ZipEditBox.MaxLength = 15
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.ZipEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.ZipEditBox, "")
    Me.ZipEditBox.Name = "ZipEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ZipEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.ZipEditBox, True)
    Me.ZipEditBox.Size = New System.Drawing.Size(180, 20)
    Me.ZipEditBox.TabIndex = 5
    Me.ZipEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'CityEditBox
    '
    Me.CityEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.CityEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CityEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CityEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.CityEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.CityEditBox, "General==>Office City")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.CityEditBox, "")
    Me.MainErrorProvider.SetError(Me.CityEditBox, "General==>Office City is required.")
    Me.CityEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CityEditBox.Location = New System.Drawing.Point(90, 128)
    Me.CityEditBox.MaxLength = 20
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.CityEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.CityEditBox, "")
    Me.CityEditBox.Name = "CityEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CityEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.CityEditBox, True)
    Me.CityEditBox.Size = New System.Drawing.Size(180, 20)
    Me.CityEditBox.TabIndex = 4
    Me.CityEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'AddressEditBox
    '
    Me.AddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.AddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AddressEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AddressEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.AddressEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.AddressEditBox, "General==>Office Address")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.AddressEditBox, "")
    Me.MainErrorProvider.SetError(Me.AddressEditBox, "General==>Office Address is required.")
    Me.AddressEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.AddressEditBox.Location = New System.Drawing.Point(90, 80)
    Me.AddressEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.AddressEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.AddressEditBox, "")
    Me.AddressEditBox.Multiline = True
    Me.AddressEditBox.Name = "AddressEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AddressEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.AddressEditBox, True)
    Me.AddressEditBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.AddressEditBox.Size = New System.Drawing.Size(180, 40)
    Me.AddressEditBox.TabIndex = 3
    Me.AddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'NameEditBox
    '
    Me.NameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.NameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NameEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NameEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.NameEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.NameEditBox, "General==>Name")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.NameEditBox, "")
    Me.MainErrorProvider.SetError(Me.NameEditBox, "General==>Name is required.")
    Me.NameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.NameEditBox.Location = New System.Drawing.Point(90, 24)
    Me.NameEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.NameEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.NameEditBox, "")
    Me.NameEditBox.Name = "NameEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NameEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.NameEditBox, True)
    Me.NameEditBox.Size = New System.Drawing.Size(180, 20)
    Me.NameEditBox.TabIndex = 1
    Me.NameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'LastNameLabel
    '
    Me.LastNameLabel.BackColor = System.Drawing.Color.Transparent
    Me.LastNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LastNameLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LastNameLabel.Location = New System.Drawing.Point(8, 52)
    Me.LastNameLabel.Name = "LastNameLabel"
    Me.LastNameLabel.Size = New System.Drawing.Size(100, 20)
    Me.LastNameLabel.TabIndex = 70
    Me.LastNameLabel.Text = "Initials:"
    Me.LastNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'ZipLabel
    '
    Me.ZipLabel.BackColor = System.Drawing.Color.Transparent
    Me.ZipLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ZipLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.ZipLabel.Location = New System.Drawing.Point(8, 155)
    Me.ZipLabel.Name = "ZipLabel"
    Me.ZipLabel.Size = New System.Drawing.Size(100, 20)
    Me.ZipLabel.TabIndex = 58
    Me.ZipLabel.Text = "Zip Code:"
    Me.ZipLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'StateLabel
    '
    Me.StateLabel.BackColor = System.Drawing.Color.Transparent
    Me.StateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.StateLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.StateLabel.Location = New System.Drawing.Point(8, 209)
    Me.StateLabel.Name = "StateLabel"
    Me.StateLabel.Size = New System.Drawing.Size(100, 20)
    Me.StateLabel.TabIndex = 57
    Me.StateLabel.Text = "State/Region:"
    Me.StateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CityLabel
    '
    Me.CityLabel.BackColor = System.Drawing.Color.Transparent
    Me.CityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CityLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.CityLabel.Location = New System.Drawing.Point(8, 128)
    Me.CityLabel.Name = "CityLabel"
    Me.CityLabel.Size = New System.Drawing.Size(100, 20)
    Me.CityLabel.TabIndex = 45
    Me.CityLabel.Text = "City:"
    Me.CityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CountryLabel
    '
    Me.CountryLabel.BackColor = System.Drawing.Color.Transparent
    Me.CountryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CountryLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.CountryLabel.Location = New System.Drawing.Point(8, 182)
    Me.CountryLabel.Name = "CountryLabel"
    Me.CountryLabel.Size = New System.Drawing.Size(100, 20)
    Me.CountryLabel.TabIndex = 44
    Me.CountryLabel.Text = "Country:"
    Me.CountryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'AddressLabel
    '
    Me.AddressLabel.BackColor = System.Drawing.Color.Transparent
    Me.AddressLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.AddressLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.AddressLabel.Location = New System.Drawing.Point(8, 88)
    Me.AddressLabel.Name = "AddressLabel"
    Me.AddressLabel.Size = New System.Drawing.Size(100, 20)
    Me.AddressLabel.TabIndex = 43
    Me.AddressLabel.Text = "Address:"
    Me.AddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'NameLabel
    '
    Me.NameLabel.BackColor = System.Drawing.Color.Transparent
    Me.NameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.NameLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.NameLabel.Location = New System.Drawing.Point(8, 24)
    Me.NameLabel.Name = "NameLabel"
    Me.NameLabel.Size = New System.Drawing.Size(100, 20)
    Me.NameLabel.TabIndex = 42
    Me.NameLabel.Text = "Name:"
    Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'UiTabPageDetails
    '
    Me.UiTabPageDetails.AutoScroll = True
    Me.UiTabPageDetails.AutoScrollMargin = New System.Drawing.Size(10, 10)
    Me.UiTabPageDetails.AutoScrollMinSize = New System.Drawing.Size(630, 370)
    Me.UiTabPageDetails.Controls.Add(Me.PanelOwnerRelatedWarehouses)
    Me.UiTabPageDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UiTabPageDetails.Location = New System.Drawing.Point(1, 21)
    Me.UiTabPageDetails.Name = "UiTabPageDetails"
    Me.UiTabPageDetails.Padding = New System.Windows.Forms.Padding(5)
    Me.UiTabPageDetails.Size = New System.Drawing.Size(646, 489)
    Me.UiTabPageDetails.TabIndex = 1
    Me.UiTabPageDetails.Text = "Details"
    Me.UiTabPageDetails.Visible = False
    '
    'PanelOwnerRelatedWarehouses
    '
    Me.PanelOwnerRelatedWarehouses.Controls.Add(Me.UiGroupBoxAliases)
    Me.PanelOwnerRelatedWarehouses.Controls.Add(Me.UiGroupBoxDetails)
    Me.PanelOwnerRelatedWarehouses.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelOwnerRelatedWarehouses.Location = New System.Drawing.Point(5, 5)
    Me.PanelOwnerRelatedWarehouses.Name = "PanelOwnerRelatedWarehouses"
    Me.PanelOwnerRelatedWarehouses.Padding = New System.Windows.Forms.Padding(5)
    Me.PanelOwnerRelatedWarehouses.Size = New System.Drawing.Size(636, 479)
    Me.PanelOwnerRelatedWarehouses.TabIndex = 3
    '
    'UiGroupBoxAliases
    '
    Me.UiGroupBoxAliases.Controls.Add(Me.AddAliasButton)
    Me.UiGroupBoxAliases.Controls.Add(Me.EditAliasButton)
    Me.UiGroupBoxAliases.Controls.Add(Me.DataGridAlias)
    Me.UiGroupBoxAliases.Dock = System.Windows.Forms.DockStyle.Top
    Me.UiGroupBoxAliases.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UiGroupBoxAliases.FrameStyle = Janus.Windows.EditControls.FrameStyle.Single
    Me.UiGroupBoxAliases.Location = New System.Drawing.Point(5, 169)
    Me.UiGroupBoxAliases.Name = "UiGroupBoxAliases"
    Me.UiGroupBoxAliases.Padding = New System.Windows.Forms.Padding(10, 5, 10, 28)
    Me.UiGroupBoxAliases.Size = New System.Drawing.Size(626, 200)
    Me.UiGroupBoxAliases.TabIndex = 180
    Me.UiGroupBoxAliases.Text = "Aliases"
    '
    'AddAliasButton
    '
    Me.AddAliasButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.AddAliasButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.AddAliasButton.Image = CType(resources.GetObject("AddAliasButton.Image"), System.Drawing.Image)
    Me.AddAliasButton.Location = New System.Drawing.Point(10, 174)
    Me.AddAliasButton.Name = "AddAliasButton"
    Me.AddAliasButton.Size = New System.Drawing.Size(124, 24)
    Me.AddAliasButton.TabIndex = 33
    Me.AddAliasButton.Text = "Add Alias..."
    '
    'EditAliasButton
    '
    Me.EditAliasButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.EditAliasButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.EditAliasButton.Image = CType(resources.GetObject("EditAliasButton.Image"), System.Drawing.Image)
    Me.EditAliasButton.Location = New System.Drawing.Point(146, 174)
    Me.EditAliasButton.Name = "EditAliasButton"
    Me.EditAliasButton.Size = New System.Drawing.Size(124, 24)
    Me.EditAliasButton.TabIndex = 34
    Me.EditAliasButton.Text = "Edit Alias..."
    '
    'DataGridAlias
    '
    Me.DataGridAlias.AlternatingColors = True
    Me.DataGridAlias.ByWhichColumnToSort = Nothing
    Me.DataGridAlias.ColumnAutoResize = True
    Me.DataGridAlias.ColumnToSort = Nothing
    Me.DataGridAlias.Dock = System.Windows.Forms.DockStyle.Fill
    Me.DataGridAlias.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
    Me.DataGridAlias.EmptyMessage = GRID_EMPTY_MESSAGE
    Me.DataGridAlias.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
    Me.DataGridAlias.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
    Me.DataGridAlias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.DataGridAlias.GroupByBoxVisible = False
    Me.DataGridAlias.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
    Me.DataGridAlias.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
    Me.DataGridAlias.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Office2007
    Me.DataGridAlias.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
    Me.DataGridAlias.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
    Me.DataGridAlias.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DataGridAlias.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
    ManagerAlias_Layout_0.IsCurrentLayout = True
    ManagerAlias_Layout_0.Key = "ManagerAlias"
    ManagerAlias_Layout_0.LayoutString = resources.GetString("GridEXLayout23.LayoutString")
    Me.DataGridAlias.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {ManagerAlias_Layout_0})
    Me.DataGridAlias.Location = New System.Drawing.Point(10, 23)
    Me.DataGridAlias.Name = "DataGridAlias"
    Me.DataGridAlias.RecordNavigator = True
    Me.DataGridAlias.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
    Me.DataGridAlias.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.DataGridAlias.ShowEmptyMessage = False
    Me.DataGridAlias.Size = New System.Drawing.Size(606, 146)
    Me.DataGridAlias.TabIndex = 35
    Me.DataGridAlias.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextCell
    Me.DataGridAlias.TotalRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
    Me.DataGridAlias.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'UiGroupBoxDetails
    '
    Me.UiGroupBoxDetails.Controls.Add(Me.MobilePhoneEditBox)
    Me.UiGroupBoxDetails.Controls.Add(Me.ContactEmailEditBox)
    Me.UiGroupBoxDetails.Controls.Add(Me.ContactNameEditBox)
    Me.UiGroupBoxDetails.Controls.Add(Me.BirthdayCalendarCombo)
    Me.UiGroupBoxDetails.Controls.Add(Me.TitleEditBox)
    Me.UiGroupBoxDetails.Controls.Add(Me.AssistansNameEditBox)
    Me.UiGroupBoxDetails.Controls.Add(Me.ManagerNameEditBox)
    Me.UiGroupBoxDetails.Controls.Add(Me.ProfessionEditBox)
    Me.UiGroupBoxDetails.Controls.Add(Me.DepartmentEditBox)
    Me.UiGroupBoxDetails.Controls.Add(Me.OfficeNameEditBox)
    Me.UiGroupBoxDetails.Controls.Add(Me.ContactNameLabel)
    Me.UiGroupBoxDetails.Controls.Add(Me.TitleLabel)
    Me.UiGroupBoxDetails.Controls.Add(Me.ProfessionLabel)
    Me.UiGroupBoxDetails.Controls.Add(Me.DepartmentLabel)
    Me.UiGroupBoxDetails.Controls.Add(Me.OfficeLabel)
    Me.UiGroupBoxDetails.Controls.Add(Me.MobilePhoneLabel)
    Me.UiGroupBoxDetails.Controls.Add(Me.ContactEmailLabel)
    Me.UiGroupBoxDetails.Controls.Add(Me.BirthdayLabel)
    Me.UiGroupBoxDetails.Controls.Add(Me.AssistantNameLabel)
    Me.UiGroupBoxDetails.Controls.Add(Me.ManagerNameLabel)
    Me.UiGroupBoxDetails.Dock = System.Windows.Forms.DockStyle.Top
    Me.UiGroupBoxDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UiGroupBoxDetails.FrameStyle = Janus.Windows.EditControls.FrameStyle.Single
    Me.UiGroupBoxDetails.Location = New System.Drawing.Point(5, 5)
    Me.UiGroupBoxDetails.Name = "UiGroupBoxDetails"
    Me.UiGroupBoxDetails.Size = New System.Drawing.Size(626, 164)
    Me.UiGroupBoxDetails.TabIndex = 0
    Me.UiGroupBoxDetails.Text = "Contact Details"
    '
    'MobilePhoneEditBox
    '
    Me.MobilePhoneEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.MobilePhoneEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MobilePhoneEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MobilePhoneEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.MobilePhoneEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.MobilePhoneEditBox, "Details==>Mobile Phone")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.MobilePhoneEditBox, "")
    Me.MobilePhoneEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MobilePhoneEditBox.Location = New System.Drawing.Point(410, 108)
    Me.MobilePhoneEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.MobilePhoneEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.MobilePhoneEditBox, "")
    Me.MobilePhoneEditBox.Name = "MobilePhoneEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MobilePhoneEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.MobilePhoneEditBox, False)
    Me.MobilePhoneEditBox.Size = New System.Drawing.Size(180, 20)
    Me.MobilePhoneEditBox.TabIndex = 31
    Me.MobilePhoneEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'ContactEmailEditBox
    '
    Me.ContactEmailEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.ContactEmailEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ContactEmailEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ContactEmailEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.ContactEmailEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.ContactEmailEditBox, "Details==>Contact Email")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.ContactEmailEditBox, "")
    Me.ContactEmailEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ContactEmailEditBox.Location = New System.Drawing.Point(410, 136)
    Me.ContactEmailEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.ContactEmailEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.ContactEmailEditBox, "")
    Me.ContactEmailEditBox.Name = "ContactEmailEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ContactEmailEditBox, REGULAR_EMAIL_Expression)
    Me.MainErrorTextBoxValidator.SetRequired(Me.ContactEmailEditBox, False)
    Me.ContactEmailEditBox.Size = New System.Drawing.Size(180, 20)
    Me.ContactEmailEditBox.TabIndex = 32
    Me.ContactEmailEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'ContactNameEditBox
    '
    Me.ContactNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.ContactNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ContactNameEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ContactNameEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.ContactNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.ContactNameEditBox, "Details==>Contact Name")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.ContactNameEditBox, "")
    Me.ContactNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ContactNameEditBox.Location = New System.Drawing.Point(90, 24)
    Me.ContactNameEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.ContactNameEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.ContactNameEditBox, "")
    Me.ContactNameEditBox.Name = "ContactNameEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ContactNameEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.ContactNameEditBox, False)
    Me.ContactNameEditBox.Size = New System.Drawing.Size(180, 20)
    Me.ContactNameEditBox.TabIndex = 23
    Me.ContactNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'BirthdayCalendarCombo
    '
    Me.BirthdayCalendarCombo.Checked = False
    Me.BirthdayCalendarCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
    Me.BirthdayCalendarCombo.DropDownCalendar.Location = New System.Drawing.Point(15, 35)
    Me.BirthdayCalendarCombo.DropDownCalendar.Name = ""
    Me.BirthdayCalendarCombo.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
    Me.BirthdayCalendarCombo.DropDownCalendar.TabIndex = 0
    Me.BirthdayCalendarCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
    Me.BirthdayCalendarCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BirthdayCalendarCombo.Location = New System.Drawing.Point(410, 24)
    Me.BirthdayCalendarCombo.MinDate = New Date(1900, 9, 10, 0, 0, 0, 0)
    Me.BirthdayCalendarCombo.Name = "BirthdayCalendarCombo"
    Me.BirthdayCalendarCombo.Nullable = True
    Me.BirthdayCalendarCombo.ShowNullButton = True
    Me.BirthdayCalendarCombo.Size = New System.Drawing.Size(180, 20)
    Me.BirthdayCalendarCombo.TabIndex = 28
    Me.BirthdayCalendarCombo.Value = New Date(2003, 11, 16, 0, 0, 0, 0)
    '
    'TitleEditBox
    '
    Me.TitleEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.TitleEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TitleEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TitleEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.TitleEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.TitleEditBox, "Details==>Title")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.TitleEditBox, "")
    Me.TitleEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TitleEditBox.Location = New System.Drawing.Point(90, 108)
    Me.TitleEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.TitleEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.TitleEditBox, "")
    Me.TitleEditBox.Name = "TitleEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TitleEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.TitleEditBox, False)
    Me.TitleEditBox.Size = New System.Drawing.Size(180, 20)
    Me.TitleEditBox.TabIndex = 26
    Me.TitleEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'AssistansNameEditBox
    '
    Me.AssistansNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.AssistansNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AssistansNameEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AssistansNameEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.AssistansNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.AssistansNameEditBox, "Details==>Assistant")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.AssistansNameEditBox, "")
    Me.AssistansNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.AssistansNameEditBox.Location = New System.Drawing.Point(410, 52)
    Me.AssistansNameEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.AssistansNameEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.AssistansNameEditBox, "")
    Me.AssistansNameEditBox.Name = "AssistansNameEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AssistansNameEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.AssistansNameEditBox, False)
    Me.AssistansNameEditBox.Size = New System.Drawing.Size(180, 20)
    Me.AssistansNameEditBox.TabIndex = 29
    Me.AssistansNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'ManagerNameEditBox
    '
    Me.ManagerNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.ManagerNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ManagerNameEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ManagerNameEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.ManagerNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.ManagerNameEditBox, "Details==>Manager")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.ManagerNameEditBox, "")
    Me.ManagerNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ManagerNameEditBox.Location = New System.Drawing.Point(410, 80)
    Me.ManagerNameEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.ManagerNameEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.ManagerNameEditBox, "")
    Me.ManagerNameEditBox.Name = "ManagerNameEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ManagerNameEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.ManagerNameEditBox, False)
    Me.ManagerNameEditBox.Size = New System.Drawing.Size(180, 20)
    Me.ManagerNameEditBox.TabIndex = 30
    Me.ManagerNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'ProfessionEditBox
    '
    Me.ProfessionEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.ProfessionEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ProfessionEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ProfessionEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.ProfessionEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.ProfessionEditBox, "Details==>Profession")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.ProfessionEditBox, "")
    Me.ProfessionEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ProfessionEditBox.Location = New System.Drawing.Point(90, 52)
    Me.ProfessionEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.ProfessionEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.ProfessionEditBox, "")
    Me.ProfessionEditBox.Name = "ProfessionEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ProfessionEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.ProfessionEditBox, False)
    Me.ProfessionEditBox.Size = New System.Drawing.Size(180, 20)
    Me.ProfessionEditBox.TabIndex = 24
    Me.ProfessionEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'DepartmentEditBox
    '
    Me.DepartmentEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.DepartmentEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DepartmentEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DepartmentEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.DepartmentEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.DepartmentEditBox, "Details==>Department")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.DepartmentEditBox, "")
    Me.DepartmentEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DepartmentEditBox.Location = New System.Drawing.Point(90, 80)
    Me.DepartmentEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.DepartmentEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.DepartmentEditBox, "")
    Me.DepartmentEditBox.Name = "DepartmentEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DepartmentEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.DepartmentEditBox, False)
    Me.DepartmentEditBox.Size = New System.Drawing.Size(180, 20)
    Me.DepartmentEditBox.TabIndex = 25
    Me.DepartmentEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'OfficeNameEditBox
    '
    Me.OfficeNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.OfficeNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.OfficeNameEditBox, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.OfficeNameEditBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.OfficeNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.OfficeNameEditBox, "Details==>Office")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.OfficeNameEditBox, "")
    Me.OfficeNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.OfficeNameEditBox.Location = New System.Drawing.Point(90, 136)
    Me.OfficeNameEditBox.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.OfficeNameEditBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.OfficeNameEditBox, "")
    Me.OfficeNameEditBox.Name = "OfficeNameEditBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.OfficeNameEditBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.OfficeNameEditBox, False)
    Me.OfficeNameEditBox.Size = New System.Drawing.Size(180, 20)
    Me.OfficeNameEditBox.TabIndex = 27
    Me.OfficeNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
    '
    'ContactNameLabel
    '
    Me.ContactNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ContactNameLabel.Location = New System.Drawing.Point(8, 24)
    Me.ContactNameLabel.Name = "ContactNameLabel"
    Me.ContactNameLabel.Size = New System.Drawing.Size(110, 20)
    Me.ContactNameLabel.TabIndex = 110
    Me.ContactNameLabel.Text = "Contact Name:"
    Me.ContactNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TitleLabel
    '
    Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TitleLabel.Location = New System.Drawing.Point(8, 108)
    Me.TitleLabel.Name = "TitleLabel"
    Me.TitleLabel.Size = New System.Drawing.Size(110, 20)
    Me.TitleLabel.TabIndex = 113
    Me.TitleLabel.Text = "Title:"
    Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'ProfessionLabel
    '
    Me.ProfessionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ProfessionLabel.Location = New System.Drawing.Point(8, 52)
    Me.ProfessionLabel.Name = "ProfessionLabel"
    Me.ProfessionLabel.Size = New System.Drawing.Size(110, 20)
    Me.ProfessionLabel.TabIndex = 111
    Me.ProfessionLabel.Text = "Profession:"
    Me.ProfessionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'DepartmentLabel
    '
    Me.DepartmentLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DepartmentLabel.Location = New System.Drawing.Point(8, 80)
    Me.DepartmentLabel.Name = "DepartmentLabel"
    Me.DepartmentLabel.Size = New System.Drawing.Size(110, 20)
    Me.DepartmentLabel.TabIndex = 112
    Me.DepartmentLabel.Text = "Department:"
    Me.DepartmentLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'OfficeLabel
    '
    Me.OfficeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.OfficeLabel.Location = New System.Drawing.Point(8, 136)
    Me.OfficeLabel.Name = "OfficeLabel"
    Me.OfficeLabel.Size = New System.Drawing.Size(110, 20)
    Me.OfficeLabel.TabIndex = 114
    Me.OfficeLabel.Text = "Office:"
    Me.OfficeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'MobilePhoneLabel
    '
    Me.MobilePhoneLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MobilePhoneLabel.Location = New System.Drawing.Point(328, 108)
    Me.MobilePhoneLabel.Name = "MobilePhoneLabel"
    Me.MobilePhoneLabel.Size = New System.Drawing.Size(100, 20)
    Me.MobilePhoneLabel.TabIndex = 118
    Me.MobilePhoneLabel.Text = "Mobile Phone:"
    Me.MobilePhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'ContactEmailLabel
    '
    Me.ContactEmailLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ContactEmailLabel.Location = New System.Drawing.Point(328, 136)
    Me.ContactEmailLabel.Name = "ContactEmailLabel"
    Me.ContactEmailLabel.Size = New System.Drawing.Size(100, 20)
    Me.ContactEmailLabel.TabIndex = 119
    Me.ContactEmailLabel.Text = "Contact Email:"
    Me.ContactEmailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'BirthdayLabel
    '
    Me.BirthdayLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BirthdayLabel.Location = New System.Drawing.Point(328, 24)
    Me.BirthdayLabel.Name = "BirthdayLabel"
    Me.BirthdayLabel.Size = New System.Drawing.Size(100, 20)
    Me.BirthdayLabel.TabIndex = 115
    Me.BirthdayLabel.Text = "Birthday:"
    Me.BirthdayLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'AssistantNameLabel
    '
    Me.AssistantNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.AssistantNameLabel.Location = New System.Drawing.Point(328, 52)
    Me.AssistantNameLabel.Name = "AssistantNameLabel"
    Me.AssistantNameLabel.Size = New System.Drawing.Size(100, 20)
    Me.AssistantNameLabel.TabIndex = 116
    Me.AssistantNameLabel.Text = "Assistant:"
    Me.AssistantNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'ManagerNameLabel
    '
    Me.ManagerNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ManagerNameLabel.Location = New System.Drawing.Point(328, 80)
    Me.ManagerNameLabel.Name = "ManagerNameLabel"
    Me.ManagerNameLabel.Size = New System.Drawing.Size(100, 20)
    Me.ManagerNameLabel.TabIndex = 117
    Me.ManagerNameLabel.Text = "Manager:"
    Me.ManagerNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'UiTabPageCounters
    '
    Me.UiTabPageCounters.Controls.Add(Me.PanelCounters)
    Me.UiTabPageCounters.Location = New System.Drawing.Point(1, 21)
    Me.UiTabPageCounters.Name = "UiTabPageCounters"
    Me.UiTabPageCounters.Padding = New System.Windows.Forms.Padding(5)
    Me.UiTabPageCounters.Size = New System.Drawing.Size(646, 487)
    Me.UiTabPageCounters.TabIndex = 2
    Me.UiTabPageCounters.TabVisible = False
    Me.UiTabPageCounters.Text = "Counters"
    '
    'PanelCounters
    '
    Me.PanelCounters.Controls.Add(Me.ManagerCountersDataGrid)
    Me.PanelCounters.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelCounters.Location = New System.Drawing.Point(5, 5)
    Me.PanelCounters.Name = "PanelCounters"
    Me.PanelCounters.Padding = New System.Windows.Forms.Padding(5)
    Me.PanelCounters.Size = New System.Drawing.Size(636, 477)
    Me.PanelCounters.TabIndex = 1
    '
    'ManagerCountersDataGrid
    '
    Me.ManagerCountersDataGrid.AlternatingColors = True
    Me.ManagerCountersDataGrid.BackColor = System.Drawing.SystemColors.Menu
    Me.ManagerCountersDataGrid.ByWhichColumnToSort = Nothing
    Me.ManagerCountersDataGrid.ColumnAutoResize = True
    Me.ManagerCountersDataGrid.ColumnToSort = Nothing
    Me.ManagerCountersDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ManagerCountersDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
    Me.ManagerCountersDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
    Me.ManagerCountersDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
    Me.ManagerCountersDataGrid.FilterRowFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Flat
    Me.ManagerCountersDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
    Me.ManagerCountersDataGrid.FilterRowFormatStyle.BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.TopCenter
    Me.ManagerCountersDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.ManagerCountersDataGrid.GroupByBoxVisible = False
    Me.ManagerCountersDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
    Me.ManagerCountersDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
    Me.ManagerCountersDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Office2007
    Me.ManagerCountersDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
    Me.ManagerCountersDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
    Me.ManagerCountersDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ManagerCountersDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
    Asset_Layout_0.IsCurrentLayout = True
    Asset_Layout_0.Key = "Asset"
    Asset_Layout_0.LayoutString = resources.GetString("GridEXLayout24.LayoutString")
    Me.ManagerCountersDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {Asset_Layout_0})
    Me.ManagerCountersDataGrid.Location = New System.Drawing.Point(5, 5)
    Me.ManagerCountersDataGrid.Name = "ManagerCountersDataGrid"
    Me.ManagerCountersDataGrid.RecordNavigator = True
    Me.ManagerCountersDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
    Me.ManagerCountersDataGrid.ShowEmptyMessage = False
    Me.ManagerCountersDataGrid.Size = New System.Drawing.Size(626, 467)
    Me.ManagerCountersDataGrid.TabIndex = 0
    Me.ManagerCountersDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextCell
    Me.ManagerCountersDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'MainPanel
    '
    Me.MainPanel.Controls.Add(Me.ContentPanel)
    Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
    Me.MainPanel.Controls.Add(Me.MainErrorBox)
    Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.MainPanel.Location = New System.Drawing.Point(0, 26)
    Me.MainPanel.Name = "MainPanel"
    Me.MainPanel.Size = New System.Drawing.Size(648, 534)
    Me.MainPanel.TabIndex = 2
    '
    'MainErrorSplitter
    '
    Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
    Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
    Me.MainErrorSplitter.Name = "MainErrorSplitter"
    Me.MainErrorSplitter.Size = New System.Drawing.Size(648, 1)
    Me.MainErrorSplitter.TabIndex = 4
    Me.MainErrorSplitter.TabStop = False
    '
    'MainErrorBox
    '
    Me.MainErrorBox.Caption = "This form is valid."
    Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
    Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
    Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
    Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.MainErrorBox.IsAlwaysVisible = True
    Me.MainErrorBox.IsExpandable = True
    Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
    Me.MainErrorBox.Name = "MainErrorBox"
    Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
    Me.MainErrorBox.Size = New System.Drawing.Size(648, 22)
    Me.MainErrorBox.Splitter = Me.MainErrorSplitter
    Me.MainErrorBox.TabIndex = 5
    Me.MainErrorBox.TabStop = False
    Me.MainErrorBox.VisibilityTimerDelay = 100
    Me.MainErrorBox.Visible = False
    '
    'TopRebar1
    '
    Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarWarehouseManager, Me.ExpandCollapseCommandBar})
    Me.TopRebar1.CommandManager = Me.MainCommandManager
    Me.TopRebar1.Controls.Add(Me.UiCommandBarWarehouseManager)
    Me.TopRebar1.Controls.Add(Me.ExpandCollapseCommandBar)
    Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar1.Name = "TopRebar1"
    Me.TopRebar1.Size = New System.Drawing.Size(648, 26)
    Me.TopRebar1.TabIndex = 0
    '
    'ExpandCollapseCommandBar
    '
    Me.ExpandCollapseCommandBar.CommandManager = Me.MainCommandManager
    Me.ExpandCollapseCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandExpand1, Me.CommandCollapse1, Me.CommandViewGroupBy2})
    Me.ExpandCollapseCommandBar.Key = "ExpandCollapseBar"
    Me.ExpandCollapseCommandBar.Location = New System.Drawing.Point(334, 0)
    Me.ExpandCollapseCommandBar.Name = "ExpandCollapseCommandBar"
    Me.ExpandCollapseCommandBar.RowIndex = 0
    Me.ExpandCollapseCommandBar.Size = New System.Drawing.Size(123, 26)
    Me.ExpandCollapseCommandBar.TabIndex = 1
    Me.ExpandCollapseCommandBar.Text = "ExpandCollapseBar"
    '
    'MainCommandManager
    '
    Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
    Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
    Me.MainCommandManager.AllowMerge = False
    Me.MainCommandManager.BottomRebar = Me.BottomRebar1
    Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarWarehouseManager, Me.ExpandCollapseCommandBar})
    Me.MainCommandManager.CommandBarsFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose, Me.CommandViewGroupBy, Me.CommandPrintGrid, Me.CommandRefresh, Me.CommandSaveandClose, Me.CommandExpand, Me.CommandCollapse, Me.CommandDeliveryOptions})
    Me.MainCommandManager.ContainerControl = Me
    Me.MainCommandManager.Id = New System.Guid("fe897297-0986-4581-86d3-77c648bfbec6")
    Me.MainCommandManager.LeftRebar = Me.LeftRebar1
    Me.MainCommandManager.LockCommandBars = True
    Me.MainCommandManager.RightRebar = Me.RightRebar1
    Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
    Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
    Me.MainCommandManager.ShowShortcutInToolTips = True
    Me.MainCommandManager.TopRebar = Me.TopRebar1
    '
    'BottomRebar1
    '
    Me.BottomRebar1.CommandManager = Me.MainCommandManager
    Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.BottomRebar1.Location = New System.Drawing.Point(0, 560)
    Me.BottomRebar1.Name = "BottomRebar1"
    Me.BottomRebar1.Size = New System.Drawing.Size(648, 0)
    Me.BottomRebar1.TabIndex = 3
    '
    'UiCommandBarWarehouseManager
    '
    Me.UiCommandBarWarehouseManager.CommandManager = Me.MainCommandManager
    Me.UiCommandBarWarehouseManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveandClose1, Me.CommandExit1, Me.Separator3, Me.CommandPrintGrid1, Me.Separator1, Me.CommandDeliveryOptions1})
    Me.UiCommandBarWarehouseManager.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UiCommandBarWarehouseManager.Key = "CommandBar1"
    Me.UiCommandBarWarehouseManager.Location = New System.Drawing.Point(0, 0)
    Me.UiCommandBarWarehouseManager.Name = "UiCommandBarWarehouseManager"
    Me.UiCommandBarWarehouseManager.RowIndex = 0
    Me.UiCommandBarWarehouseManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
    Me.UiCommandBarWarehouseManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
    Me.UiCommandBarWarehouseManager.Size = New System.Drawing.Size(334, 26)
    Me.UiCommandBarWarehouseManager.TabIndex = 0
    Me.UiCommandBarWarehouseManager.Text = "BarWarehouseManager"
    Me.UiCommandBarWarehouseManager.Wrappable = Janus.Windows.UI.InheritableBoolean.[False]
    '
    'CommandSaveandClose1
    '
    Me.CommandSaveandClose1.Key = COMMAND_Save_and_Close
    Me.CommandSaveandClose1.Name = "CommandSaveandClose1"
    Me.CommandSaveandClose1.ToolTipText = "Save And Close Window"
    '
    'CommandExit1
    '
    Me.CommandExit1.Key = COMMAND_Close
    Me.CommandExit1.Name = "CommandExit1"
    '
    'Separator3
    '
    Me.Separator3.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
    Me.Separator3.Key = "Separator"
    Me.Separator3.Name = "Separator3"
    '
    'CommandPrintGrid1
    '
    Me.CommandPrintGrid1.Key = COMMAND_PrintGrid
    Me.CommandPrintGrid1.Name = "CommandPrintGrid1"
    '
    'Separator1
    '
    Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
    Me.Separator1.Key = "Separator"
    Me.Separator1.Name = "Separator1"
    '
    'CommandDeliveryOptions1
    '
    Me.CommandDeliveryOptions1.Key = COMMAND_DeliverOptions
    Me.CommandDeliveryOptions1.Name = "CommandDeliveryOptions1"
    Me.CommandDeliveryOptions1.Shortcut = System.Windows.Forms.Shortcut.CtrlO
    Me.CommandDeliveryOptions1.ToolTipText = "Set Delivery Method And Settings"
    '
    'CommandSave
    '
    Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
    Me.CommandSave.Key = COMMAND_Save
    Me.CommandSave.Name = COMMAND_Save
    Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
    Me.CommandSave.Text = "&Save"
    Me.CommandSave.ToolTipText = "Save Manager Data"
    '
    'CommandClose
    '
    Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.ImageAndText
    Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
    Me.CommandClose.Key = COMMAND_Close
    Me.CommandClose.Name = COMMAND_Close
    Me.CommandClose.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
    Me.CommandClose.Text = "Close"
    Me.CommandClose.ToolTipText = "Close Window"
    '
    'CommandViewGroupBy
    '
    Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
    Me.CommandViewGroupBy.Key = COMMAND_GroupBy
    Me.CommandViewGroupBy.Name = COMMAND_GroupBy
    Me.CommandViewGroupBy.Text = "&Group By "
    Me.CommandViewGroupBy.ToolTipText = "Show Group By Box"
    '
    'CommandPrintGrid
    '
    Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
    Me.CommandPrintGrid.Key = COMMAND_PrintGrid
    Me.CommandPrintGrid.Name = COMMAND_PrintGrid
    Me.CommandPrintGrid.Shortcut = System.Windows.Forms.Shortcut.CtrlP
    Me.CommandPrintGrid.Text = "&Print"
    Me.CommandPrintGrid.ToolTipText = "PrintTable"
    '
    'CommandRefresh
    '
    Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
    Me.CommandRefresh.Key = COMMAND_Refresh
    Me.CommandRefresh.Name = COMMAND_Refresh
    Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.F5
    Me.CommandRefresh.Text = "Refresh"
    Me.CommandRefresh.ToolTipText = "Refresh "
    '
    'CommandSaveandClose
    '
    Me.CommandSaveandClose.Image = CType(resources.GetObject("CommandSaveandClose.Image"), System.Drawing.Image)
    Me.CommandSaveandClose.Key = COMMAND_Save_and_Close
    Me.CommandSaveandClose.Name = "CommandSaveandClose"
    Me.CommandSaveandClose.Shortcut = System.Windows.Forms.Shortcut.CtrlS
    Me.CommandSaveandClose.Text = "&Save and Close"
    Me.CommandSaveandClose.ToolTipText = "Save And Close Window"
    '
    'CommandExpand
    '
    Me.CommandExpand.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
    Me.CommandExpand.Icon = CType(resources.GetObject("CommandExpand.Icon"), System.Drawing.Icon)
    Me.CommandExpand.Key = COMMAND_Expand_All
    Me.CommandExpand.Name = COMMAND_Expand_All
    Me.CommandExpand.Text = "Expand All"
    Me.CommandExpand.ToolTipText = "Expand All"
    '
    'CommandCollapse
    '
    Me.CommandCollapse.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
    Me.CommandCollapse.Icon = CType(resources.GetObject("CommandCollapse.Icon"), System.Drawing.Icon)
    Me.CommandCollapse.Key = COMMAND_Collapse_All
    Me.CommandCollapse.Name = COMMAND_Collapse_All
    Me.CommandCollapse.Text = "Collapse All"
    Me.CommandCollapse.ToolTipText = "Collapse All"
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
    Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar1.Name = "LeftRebar1"
    Me.LeftRebar1.Size = New System.Drawing.Size(0, 560)
    Me.LeftRebar1.TabIndex = 1
    '
    'RightRebar1
    '
    Me.RightRebar1.CommandManager = Me.MainCommandManager
    Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar1.Location = New System.Drawing.Point(648, 0)
    Me.RightRebar1.Name = "RightRebar1"
    Me.RightRebar1.Size = New System.Drawing.Size(0, 560)
    Me.RightRebar1.TabIndex = 2
    '
    'CommandExpand1
    '
    Me.CommandExpand1.Key = COMMAND_Expand_All
    Me.CommandExpand1.Name = "CommandExpand1"
    '
    'CommandCollapse1
    '
    Me.CommandCollapse1.Key = COMMAND_Collapse_All
    Me.CommandCollapse1.Name = "CommandCollapse1"
    '
    'CommandViewGroupBy2
    '
    Me.CommandViewGroupBy2.Key = COMMAND_GroupBy
    Me.CommandViewGroupBy2.Name = "CommandViewGroupBy2"
    Me.CommandViewGroupBy2.Text = "&Group By "
    '
    'TopRebar15
    '
    Me.TopRebar15.CommandManager = Me.MainCommandManager
    Me.TopRebar15.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar15.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar15.Name = "TopRebar15"
    Me.TopRebar15.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar15.TabIndex = 0
    '
    'LeftRebar15
    '
    Me.LeftRebar15.CommandManager = Me.MainCommandManager
    Me.LeftRebar15.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar15.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar15.Name = "LeftRebar15"
    Me.LeftRebar15.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar15.TabIndex = 0
    '
    'RightRebar15
    '
    Me.RightRebar15.CommandManager = Me.MainCommandManager
    Me.RightRebar15.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar15.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar15.Name = "RightRebar15"
    Me.RightRebar15.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar15.TabIndex = 0
    '
    'TopRebar14
    '
    Me.TopRebar14.CommandManager = Me.MainCommandManager
    Me.TopRebar14.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar14.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar14.Name = "TopRebar14"
    Me.TopRebar14.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar14.TabIndex = 0
    '
    'LeftRebar14
    '
    Me.LeftRebar14.CommandManager = Me.MainCommandManager
    Me.LeftRebar14.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar14.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar14.Name = "LeftRebar14"
    Me.LeftRebar14.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar14.TabIndex = 0
    '
    'RightRebar14
    '
    Me.RightRebar14.CommandManager = Me.MainCommandManager
    Me.RightRebar14.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar14.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar14.Name = "RightRebar14"
    Me.RightRebar14.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar14.TabIndex = 0
    '
    'TopRebar13
    '
    Me.TopRebar13.CommandManager = Me.MainCommandManager
    Me.TopRebar13.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar13.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar13.Name = "TopRebar13"
    Me.TopRebar13.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar13.TabIndex = 0
    '
    'LeftRebar13
    '
    Me.LeftRebar13.CommandManager = Me.MainCommandManager
    Me.LeftRebar13.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar13.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar13.Name = "LeftRebar13"
    Me.LeftRebar13.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar13.TabIndex = 0
    '
    'RightRebar13
    '
    Me.RightRebar13.CommandManager = Me.MainCommandManager
    Me.RightRebar13.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar13.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar13.Name = "RightRebar13"
    Me.RightRebar13.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar13.TabIndex = 0
    '
    'TopRebar12
    '
    Me.TopRebar12.CommandManager = Me.MainCommandManager
    Me.TopRebar12.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar12.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar12.Name = "TopRebar12"
    Me.TopRebar12.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar12.TabIndex = 0
    '
    'LeftRebar12
    '
    Me.LeftRebar12.CommandManager = Me.MainCommandManager
    Me.LeftRebar12.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar12.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar12.Name = "LeftRebar12"
    Me.LeftRebar12.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar12.TabIndex = 0
    '
    'RightRebar12
    '
    Me.RightRebar12.CommandManager = Me.MainCommandManager
    Me.RightRebar12.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar12.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar12.Name = "RightRebar12"
    Me.RightRebar12.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar12.TabIndex = 0
    '
    'TopRebar11
    '
    Me.TopRebar11.CommandManager = Me.MainCommandManager
    Me.TopRebar11.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar11.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar11.Name = "TopRebar11"
    Me.TopRebar11.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar11.TabIndex = 0
    '
    'LeftRebar11
    '
    Me.LeftRebar11.CommandManager = Me.MainCommandManager
    Me.LeftRebar11.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar11.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar11.Name = "LeftRebar11"
    Me.LeftRebar11.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar11.TabIndex = 0
    '
    'RightRebar11
    '
    Me.RightRebar11.CommandManager = Me.MainCommandManager
    Me.RightRebar11.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar11.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar11.Name = "RightRebar11"
    Me.RightRebar11.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar11.TabIndex = 0
    '
    'TopRebar10
    '
    Me.TopRebar10.CommandManager = Me.MainCommandManager
    Me.TopRebar10.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar10.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar10.Name = "TopRebar10"
    Me.TopRebar10.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar10.TabIndex = 0
    '
    'LeftRebar10
    '
    Me.LeftRebar10.CommandManager = Me.MainCommandManager
    Me.LeftRebar10.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar10.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar10.Name = "LeftRebar10"
    Me.LeftRebar10.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar10.TabIndex = 0
    '
    'RightRebar10
    '
    Me.RightRebar10.CommandManager = Me.MainCommandManager
    Me.RightRebar10.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar10.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar10.Name = "RightRebar10"
    Me.RightRebar10.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar10.TabIndex = 0
    '
    'TopRebar9
    '
    Me.TopRebar9.CommandManager = Me.MainCommandManager
    Me.TopRebar9.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar9.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar9.Name = "TopRebar9"
    Me.TopRebar9.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar9.TabIndex = 0
    '
    'LeftRebar9
    '
    Me.LeftRebar9.CommandManager = Me.MainCommandManager
    Me.LeftRebar9.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar9.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar9.Name = "LeftRebar9"
    Me.LeftRebar9.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar9.TabIndex = 0
    '
    'RightRebar9
    '
    Me.RightRebar9.CommandManager = Me.MainCommandManager
    Me.RightRebar9.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar9.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar9.Name = "RightRebar9"
    Me.RightRebar9.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar9.TabIndex = 0
    '
    'TopRebar8
    '
    Me.TopRebar8.CommandManager = Me.MainCommandManager
    Me.TopRebar8.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar8.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar8.Name = "TopRebar8"
    Me.TopRebar8.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar8.TabIndex = 0
    '
    'LeftRebar8
    '
    Me.LeftRebar8.CommandManager = Me.MainCommandManager
    Me.LeftRebar8.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar8.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar8.Name = "LeftRebar8"
    Me.LeftRebar8.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar8.TabIndex = 0
    '
    'RightRebar8
    '
    Me.RightRebar8.CommandManager = Me.MainCommandManager
    Me.RightRebar8.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar8.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar8.Name = "RightRebar8"
    Me.RightRebar8.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar8.TabIndex = 0
    '
    'TopRebar7
    '
    Me.TopRebar7.CommandManager = Me.MainCommandManager
    Me.TopRebar7.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar7.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar7.Name = "TopRebar7"
    Me.TopRebar7.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar7.TabIndex = 0
    '
    'LeftRebar7
    '
    Me.LeftRebar7.CommandManager = Me.MainCommandManager
    Me.LeftRebar7.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar7.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar7.Name = "LeftRebar7"
    Me.LeftRebar7.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar7.TabIndex = 0
    '
    'RightRebar7
    '
    Me.RightRebar7.CommandManager = Me.MainCommandManager
    Me.RightRebar7.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar7.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar7.Name = "RightRebar7"
    Me.RightRebar7.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar7.TabIndex = 0
    '
    'TopRebar6
    '
    Me.TopRebar6.CommandManager = Me.MainCommandManager
    Me.TopRebar6.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar6.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar6.Name = "TopRebar6"
    Me.TopRebar6.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar6.TabIndex = 0
    '
    'LeftRebar6
    '
    Me.LeftRebar6.CommandManager = Me.MainCommandManager
    Me.LeftRebar6.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar6.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar6.Name = "LeftRebar6"
    Me.LeftRebar6.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar6.TabIndex = 0
    '
    'RightRebar6
    '
    Me.RightRebar6.CommandManager = Me.MainCommandManager
    Me.RightRebar6.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar6.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar6.Name = "RightRebar6"
    Me.RightRebar6.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar6.TabIndex = 0
    '
    'TopRebar5
    '
    Me.TopRebar5.CommandManager = Me.MainCommandManager
    Me.TopRebar5.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar5.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar5.Name = "TopRebar5"
    Me.TopRebar5.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar5.TabIndex = 0
    '
    'LeftRebar5
    '
    Me.LeftRebar5.CommandManager = Me.MainCommandManager
    Me.LeftRebar5.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar5.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar5.Name = "LeftRebar5"
    Me.LeftRebar5.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar5.TabIndex = 0
    '
    'RightRebar5
    '
    Me.RightRebar5.CommandManager = Me.MainCommandManager
    Me.RightRebar5.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar5.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar5.Name = "RightRebar5"
    Me.RightRebar5.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar5.TabIndex = 0
    '
    'TopRebar4
    '
    Me.TopRebar4.CommandManager = Me.MainCommandManager
    Me.TopRebar4.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar4.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar4.Name = "TopRebar4"
    Me.TopRebar4.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar4.TabIndex = 0
    '
    'LeftRebar4
    '
    Me.LeftRebar4.CommandManager = Me.MainCommandManager
    Me.LeftRebar4.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar4.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar4.Name = "LeftRebar4"
    Me.LeftRebar4.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar4.TabIndex = 0
    '
    'RightRebar4
    '
    Me.RightRebar4.CommandManager = Me.MainCommandManager
    Me.RightRebar4.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar4.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar4.Name = "RightRebar4"
    Me.RightRebar4.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar4.TabIndex = 0
    '
    'TopRebar3
    '
    Me.TopRebar3.CommandManager = Me.MainCommandManager
    Me.TopRebar3.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar3.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar3.Name = "TopRebar3"
    Me.TopRebar3.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar3.TabIndex = 0
    '
    'LeftRebar3
    '
    Me.LeftRebar3.CommandManager = Me.MainCommandManager
    Me.LeftRebar3.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar3.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar3.Name = "LeftRebar3"
    Me.LeftRebar3.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar3.TabIndex = 0
    '
    'RightRebar3
    '
    Me.RightRebar3.CommandManager = Me.MainCommandManager
    Me.RightRebar3.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar3.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar3.Name = "RightRebar3"
    Me.RightRebar3.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar3.TabIndex = 0
    '
    'TopRebar2
    '
    Me.TopRebar2.CommandManager = Me.MainCommandManager
    Me.TopRebar2.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopRebar2.Location = New System.Drawing.Point(0, 0)
    Me.TopRebar2.Name = "TopRebar2"
    Me.TopRebar2.Size = New System.Drawing.Size(0, 0)
    Me.TopRebar2.TabIndex = 0
    '
    'LeftRebar2
    '
    Me.LeftRebar2.CommandManager = Me.MainCommandManager
    Me.LeftRebar2.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftRebar2.Location = New System.Drawing.Point(0, 0)
    Me.LeftRebar2.Name = "LeftRebar2"
    Me.LeftRebar2.Size = New System.Drawing.Size(0, 0)
    Me.LeftRebar2.TabIndex = 0
    '
    'RightRebar2
    '
    Me.RightRebar2.CommandManager = Me.MainCommandManager
    Me.RightRebar2.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightRebar2.Location = New System.Drawing.Point(0, 0)
    Me.RightRebar2.Name = "RightRebar2"
    Me.RightRebar2.Size = New System.Drawing.Size(0, 0)
    Me.RightRebar2.TabIndex = 0
    '
    'MainErrorProvider
    '
    Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
    Me.MainErrorProvider.ContainerControl = Me
    '
    'MainErrorTextBoxValidator
    '
    Me.MainErrorTextBoxValidator.DisplayControl = Me.MainErrorBox
    Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
    Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
    Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
    '
    'WarehouseManagerPane
    '
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
    Me.Controls.Add(Me.MainPanel)
    Me.Controls.Add(Me.TopRebar1)
    Me.Controls.Add(Me.LeftRebar1)
    Me.Controls.Add(Me.RightRebar1)
    Me.Controls.Add(Me.BottomRebar1)
    Me.FirstFocusControl = Me.NameEditBox
    Me.Name = "WarehouseManagerPane"
    Me.PaneErrorBox = Me.MainErrorBox
    Me.PaneErrorProvider = Me.MainErrorProvider
    Me.PaneValidator = Me.MainErrorTextBoxValidator
    Me.Size = New System.Drawing.Size(648, 560)
    Me.Title = "Warehouse Manager"
    Me.ContentPanel.ResumeLayout(False)
    CType(Me.UiTabManagerDefinition, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UiTabManagerDefinition.ResumeLayout(False)
    Me.UiTabPageGeneral.ResumeLayout(False)
    Me.PanelShippingAndBillingAddresses.ResumeLayout(False)
    Me.Panel1.ResumeLayout(False)
    CType(Me.BillingAddressGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BillingAddressGroupBox.ResumeLayout(False)
    CType(Me.ShippingAddressGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ShippingAddressGroupBox.ResumeLayout(False)
    CType(Me.GeneralGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GeneralGroupBox.ResumeLayout(False)
    Me.UiTabPageDetails.ResumeLayout(False)
    Me.PanelOwnerRelatedWarehouses.ResumeLayout(False)
    CType(Me.UiGroupBoxAliases, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UiGroupBoxAliases.ResumeLayout(False)
    CType(Me.DataGridAlias, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UiGroupBoxDetails, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UiGroupBoxDetails.ResumeLayout(False)
    Me.UiTabPageCounters.ResumeLayout(False)
    Me.PanelCounters.ResumeLayout(False)
    CType(Me.ManagerCountersDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.MainPanel.ResumeLayout(False)
    CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TopRebar1.ResumeLayout(False)
    CType(Me.ExpandCollapseCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UiCommandBarWarehouseManager, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar14, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar14, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar14, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar13, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar13, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar13, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
End Namespace
