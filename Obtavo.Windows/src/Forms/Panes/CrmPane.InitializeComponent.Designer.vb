Namespace Forms.Panes
Partial Public Class CrmPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ShippingStateComboBox_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim ShippingCountryComboBox_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim ComboBoxSta2_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim ComboBoxCty2_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim ComboBoxStatus1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim ComboBoxCry_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim ComboBoxSt_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim DataGridAliase_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim SellPriceListDataGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim BuyPriceListDataGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CrmPane))
        Me.UiTabManagerDefinition = New Janus.Windows.UI.Tab.UITab
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.PanelGeneralData = New System.Windows.Forms.Panel
        Me.ShippAndBillDataPanel = New System.Windows.Forms.Panel
        Me.ShippingAddressGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.ShippingAddressEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.ShippingStateComboBox = New ComboBox
        Me.ShippingCountryComboBox = New ComboBox
        Me.ShippingZipEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.ShippingCityEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.ShippingSameCheckBox = New Janus.Windows.EditControls.UICheckBox
        Me.ShippingZipLabel = New System.Windows.Forms.Label
        Me.ShippingCityLabel = New System.Windows.Forms.Label
        Me.ShippingStateLabel = New System.Windows.Forms.Label
        Me.ShippingCountryLabel = New System.Windows.Forms.Label
        Me.MailingAddressLabel = New System.Windows.Forms.Label
        Me.BillingAddressGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.BillingAddressEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.BillingStateComboBox = New ComboBox
        Me.BillingCountryComboBox = New ComboBox
        Me.BillingZipEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.BillingCityEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.BillingSameCheckBox = New Janus.Windows.EditControls.UICheckBox
        Me.BillingZipLabel = New System.Windows.Forms.Label
        Me.BillingCityLabel = New System.Windows.Forms.Label
        Me.BillingStateLabel = New System.Windows.Forms.Label
        Me.BillingCountryLabel = New System.Windows.Forms.Label
        Me.BillingAddressLabel = New System.Windows.Forms.Label
        Me.GeneralDataGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.AddressEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.UiComboBoxStatus = New ComboBox
        Me.CountryComboBox = New ComboBox
        Me.StateComboBox = New ComboBox
        Me.EditBoxItemCategory = New Janus.Windows.GridEX.EditControls.EditBox
        Me.OfficeFaxEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.OfficePhoneEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.WebPageEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LastNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.ZipEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.CityEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.NameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LabelStatus = New System.Windows.Forms.Label
        Me.OfficeFaxLabel = New System.Windows.Forms.Label
        Me.OfficePhoneLabel = New System.Windows.Forms.Label
        Me.WebPageLabel = New System.Windows.Forms.Label
        Me.CategoryLabel = New System.Windows.Forms.Label
        Me.LastNameLabel = New System.Windows.Forms.Label
        Me.ZipLabel = New System.Windows.Forms.Label
        Me.StateLabel = New System.Windows.Forms.Label
        Me.CityLabel = New System.Windows.Forms.Label
        Me.CountryLabel = New System.Windows.Forms.Label
        Me.AddressLabel = New System.Windows.Forms.Label
        Me.NameLabel = New System.Windows.Forms.Label
        Me.UiTabPageDetails = New Janus.Windows.UI.Tab.UITabPage
        Me.PanelOwnerRelatedWarehouses = New System.Windows.Forms.Panel
        Me.AliasesGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.EditAliasButton = New Janus.Windows.EditControls.UIButton
        Me.AddAliasButton = New Janus.Windows.EditControls.UIButton
        Me.DataGridAliase = New DataGrid
        Me.DetailsGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.BirthdayCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.ManagerNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.MobilePhoneEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.ContactEmailEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.ContactNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TitleEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.AssistansNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.ProfessionEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.DepartmentEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.OfficeNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.ContactNameLabel = New System.Windows.Forms.Label
        Me.ProfessionLabel = New System.Windows.Forms.Label
        Me.DepartmentLabel = New System.Windows.Forms.Label
        Me.OfficeLabel = New System.Windows.Forms.Label
        Me.ManagerNameLabel = New System.Windows.Forms.Label
        Me.MobilePhoneLabel = New System.Windows.Forms.Label
        Me.ContactEmailLabel = New System.Windows.Forms.Label
        Me.BirthdayLabel = New System.Windows.Forms.Label
        Me.AssistantNameLabel = New System.Windows.Forms.Label
        Me.PriceListTabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.SellBuyUiTab = New Janus.Windows.UI.Tab.UITab
        Me.SellTabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.PriceListPanel = New System.Windows.Forms.Panel
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
        Me.SellDefaultPLButton = New Janus.Windows.EditControls.UIButton
        Me.SellPriceListDataGrid = New DataGrid
        Me.BuyTabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.BuyDefaultPLButton = New Janus.Windows.EditControls.UIButton
        Me.BuyPriceListDataGrid = New DataGrid
        Me.UiTabPageGeneral = New Janus.Windows.UI.Tab.UITabPage
        Me.UiGroupBoxPricesList = New Janus.Windows.EditControls.UIGroupBox
        Me.CommandSubmit = New Janus.Windows.UI.CommandBars.UICommand("CommandSubmit")
        Me.CommandExit = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Exit)
        Me.CommandExit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Exit)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.ContactCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.Separator3 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.CollapseExpandCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
        Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
        Me.CommandViewGroupBy2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
        Me.CommandBlank = New Janus.Windows.UI.CommandBars.UICommand("CommandBlank")
        Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandExpand = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
        Me.CommandCollapse = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
        Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.ContentPanel1 = New System.Windows.Forms.Panel
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
        Me.TopRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        CType(Me.UiTabManagerDefinition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabManagerDefinition.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        Me.PanelGeneralData.SuspendLayout()
        Me.ShippAndBillDataPanel.SuspendLayout()
        CType(Me.ShippingAddressGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ShippingAddressGroupBox.SuspendLayout()
        CType(Me.BillingAddressGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BillingAddressGroupBox.SuspendLayout()
        CType(Me.GeneralDataGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneralDataGroupBox.SuspendLayout()
        Me.UiTabPageDetails.SuspendLayout()
        Me.PanelOwnerRelatedWarehouses.SuspendLayout()
        CType(Me.AliasesGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AliasesGroupBox.SuspendLayout()
        CType(Me.DataGridAliase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroupBox.SuspendLayout()
        Me.PriceListTabPage.SuspendLayout()
        CType(Me.SellBuyUiTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SellBuyUiTab.SuspendLayout()
        Me.SellTabPage.SuspendLayout()
        Me.PriceListPanel.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.SellPriceListDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BuyTabPage.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.BuyPriceListDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBoxPricesList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel1.SuspendLayout()
        CType(Me.TopRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiTabManagerDefinition
        '
        Me.UiTabManagerDefinition.Controls.Add(Me.UiTabPage1)
        Me.UiTabManagerDefinition.Controls.Add(Me.UiTabPageDetails)
        Me.UiTabManagerDefinition.Controls.Add(Me.PriceListTabPage)
        Me.UiTabManagerDefinition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTabManagerDefinition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiTabManagerDefinition.Location = New System.Drawing.Point(0, 0)
        Me.UiTabManagerDefinition.Name = "UiTabManagerDefinition"
        Me.UiTabManagerDefinition.Size = New System.Drawing.Size(888, 583)
        Me.UiTabManagerDefinition.TabIndex = 1
        Me.UiTabManagerDefinition.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPageDetails, Me.PriceListTabPage})
        Me.UiTabManagerDefinition.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'UiTabPage1
        '
        Me.UiTabPage1.AutoScroll = True
        Me.UiTabPage1.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.UiTabPage1.AutoScrollMinSize = New System.Drawing.Size(598, 464)
        Me.UiTabPage1.Controls.Add(Me.PanelGeneralData)
        Me.UiTabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPage1.Size = New System.Drawing.Size(886, 561)
        Me.UiTabPage1.TabIndex = 0
        Me.UiTabPage1.Text = "General"
        '
        'PanelGeneralData
        '
        Me.PanelGeneralData.AutoScroll = True
        Me.PanelGeneralData.Controls.Add(Me.ShippAndBillDataPanel)
        Me.PanelGeneralData.Controls.Add(Me.GeneralDataGroupBox)
        Me.PanelGeneralData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGeneralData.Location = New System.Drawing.Point(5, 5)
        Me.PanelGeneralData.Name = "PanelGeneralData"
        Me.PanelGeneralData.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelGeneralData.Size = New System.Drawing.Size(876, 551)
        Me.PanelGeneralData.TabIndex = 0
        '
        'ShippAndBillDataPanel
        '
        Me.ShippAndBillDataPanel.Controls.Add(Me.ShippingAddressGroupBox)
        Me.ShippAndBillDataPanel.Controls.Add(Me.BillingAddressGroupBox)
        Me.ShippAndBillDataPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ShippAndBillDataPanel.Location = New System.Drawing.Point(5, 271)
        Me.ShippAndBillDataPanel.Name = "ShippAndBillDataPanel"
        Me.ShippAndBillDataPanel.Size = New System.Drawing.Size(866, 214)
        Me.ShippAndBillDataPanel.TabIndex = 137
        '
        'ShippingAddressGroupBox
        '
        Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingAddressEditBox)
        Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingStateComboBox)
        Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingCountryComboBox)
        Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingZipEditBox)
        Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingCityEditBox)
        Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingSameCheckBox)
        Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingZipLabel)
        Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingCityLabel)
        Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingStateLabel)
        Me.ShippingAddressGroupBox.Controls.Add(Me.ShippingCountryLabel)
        Me.ShippingAddressGroupBox.Controls.Add(Me.MailingAddressLabel)
        Me.ShippingAddressGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShippingAddressGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.LeftTopRightBottom
        Me.ShippingAddressGroupBox.Location = New System.Drawing.Point(8, 0)
        Me.ShippingAddressGroupBox.Name = "ShippingAddressGroupBox"
        Me.ShippingAddressGroupBox.Padding = New System.Windows.Forms.Padding(10, 5, 10, 10)
        Me.ShippingAddressGroupBox.Size = New System.Drawing.Size(296, 206)
        Me.ShippingAddressGroupBox.TabIndex = 135
        Me.ShippingAddressGroupBox.Text = "Shipping Address"
        '
        'ShippingAddressEditBox
        '
        Me.ShippingAddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ShippingAddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingAddressEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingAddressEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ShippingAddressEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShippingAddressEditBox, "General==>Shipping Address")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShippingAddressEditBox, "")
        Me.ShippingAddressEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingAddressEditBox.Location = New System.Drawing.Point(90, 47)
        Me.ShippingAddressEditBox.MaxLength = 200
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShippingAddressEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ShippingAddressEditBox, "")
        Me.ShippingAddressEditBox.Multiline = True
        Me.ShippingAddressEditBox.Name = "ShippingAddressEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingAddressEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ShippingAddressEditBox, False)
        Me.ShippingAddressEditBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ShippingAddressEditBox.Size = New System.Drawing.Size(180, 40)
        Me.ShippingAddressEditBox.TabIndex = 14
        Me.ShippingAddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ShippingStateComboBox
        '
        Me.ShippingStateComboBox.AllowDelete = False
        Me.ShippingStateComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ShippingStateComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingStateComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingStateComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ShippingStateComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        ShippingStateComboBox_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.ShippingStateComboBox.DesignTimeLayout = ShippingStateComboBox_DesignTimeLayout
        Me.ShippingStateComboBox.DisplayMember = "Id"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShippingStateComboBox, "General==>Shipping  State")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShippingStateComboBox, "")
        Me.ShippingStateComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingStateComboBox.IsMouseWheelEnabled = True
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
        Me.ShippingStateComboBox.TabIndex = 18
        Me.ShippingStateComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ShippingStateComboBox.Value = Nothing
        Me.ShippingStateComboBox.ValueMember = "Id"
        Me.ShippingStateComboBox.WasSelected = False
        '
        'ShippingCountryComboBox
        '
        Me.ShippingCountryComboBox.AllowDelete = False
        Me.ShippingCountryComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ShippingCountryComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingCountryComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingCountryComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ShippingCountryComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        ShippingCountryComboBox_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.ShippingCountryComboBox.DesignTimeLayout = ShippingCountryComboBox_DesignTimeLayout
        Me.ShippingCountryComboBox.DisplayMember = "Id"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShippingCountryComboBox, "General==>Shipping Country")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShippingCountryComboBox, "")
        Me.ShippingCountryComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingCountryComboBox.IsMouseWheelEnabled = True
        Me.ShippingCountryComboBox.Location = New System.Drawing.Point(90, 151)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShippingCountryComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ShippingCountryComboBox, "")
        Me.ShippingCountryComboBox.Name = "ShippingCountryComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingCountryComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ShippingCountryComboBox, False)
        Me.ShippingCountryComboBox.SelectedItem = Nothing
        Me.ShippingCountryComboBox.SelectedObject = Nothing
        Me.ShippingCountryComboBox.Size = New System.Drawing.Size(180, 20)
        Me.ShippingCountryComboBox.SortName = Nothing
        Me.ShippingCountryComboBox.TabIndex = 17
        Me.ShippingCountryComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ShippingCountryComboBox.Value = Nothing
        Me.ShippingCountryComboBox.ValueMember = "Id"
        Me.ShippingCountryComboBox.WasSelected = False
        '
        'ShippingZipEditBox
        '
        Me.ShippingZipEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ShippingZipEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingZipEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingZipEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ShippingZipEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShippingZipEditBox, "General==>Shipping Zip Code")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShippingZipEditBox, "")
        Me.ShippingZipEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingZipEditBox.Location = New System.Drawing.Point(90, 123)
        Me.ShippingZipEditBox.MaxLength = 15
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShippingZipEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ShippingZipEditBox, "")
        Me.ShippingZipEditBox.Name = "ShippingZipEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingZipEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ShippingZipEditBox, False)
        Me.ShippingZipEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ShippingZipEditBox.TabIndex = 16
        Me.ShippingZipEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ShippingCityEditBox
        '
        Me.ShippingCityEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ShippingCityEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingCityEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingCityEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ShippingCityEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShippingCityEditBox, "General==>Shipping City")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShippingCityEditBox, "")
        Me.ShippingCityEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingCityEditBox.Location = New System.Drawing.Point(90, 95)
        Me.ShippingCityEditBox.MaxLength = 20
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShippingCityEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ShippingCityEditBox, "")
        Me.ShippingCityEditBox.Name = "ShippingCityEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingCityEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ShippingCityEditBox, False)
        Me.ShippingCityEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ShippingCityEditBox.TabIndex = 15
        Me.ShippingCityEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ShippingSameCheckBox
        '
        Me.ShippingSameCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingSameCheckBox.Location = New System.Drawing.Point(8, 19)
        Me.ShippingSameCheckBox.Name = "ShippingSameCheckBox"
        Me.ShippingSameCheckBox.Size = New System.Drawing.Size(206, 23)
        Me.ShippingSameCheckBox.TabIndex = 13
        Me.ShippingSameCheckBox.Text = "Same as Mailing Address"
        '
        'ShippingZipLabel
        '
        Me.ShippingZipLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingZipLabel.Location = New System.Drawing.Point(8, 123)
        Me.ShippingZipLabel.Name = "ShippingZipLabel"
        Me.ShippingZipLabel.Size = New System.Drawing.Size(56, 20)
        Me.ShippingZipLabel.TabIndex = 113
        Me.ShippingZipLabel.Text = "Zip Code:"
        Me.ShippingZipLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShippingCityLabel
        '
        Me.ShippingCityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingCityLabel.Location = New System.Drawing.Point(8, 95)
        Me.ShippingCityLabel.Name = "ShippingCityLabel"
        Me.ShippingCityLabel.Size = New System.Drawing.Size(56, 20)
        Me.ShippingCityLabel.TabIndex = 112
        Me.ShippingCityLabel.Text = "City:"
        Me.ShippingCityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShippingStateLabel
        '
        Me.ShippingStateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingStateLabel.Location = New System.Drawing.Point(8, 179)
        Me.ShippingStateLabel.Name = "ShippingStateLabel"
        Me.ShippingStateLabel.Size = New System.Drawing.Size(75, 20)
        Me.ShippingStateLabel.TabIndex = 111
        Me.ShippingStateLabel.Text = "State/Region:"
        Me.ShippingStateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShippingCountryLabel
        '
        Me.ShippingCountryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingCountryLabel.Location = New System.Drawing.Point(8, 151)
        Me.ShippingCountryLabel.Name = "ShippingCountryLabel"
        Me.ShippingCountryLabel.Size = New System.Drawing.Size(56, 20)
        Me.ShippingCountryLabel.TabIndex = 110
        Me.ShippingCountryLabel.Text = "Country:"
        Me.ShippingCountryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MailingAddressLabel
        '
        Me.MailingAddressLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MailingAddressLabel.Location = New System.Drawing.Point(8, 56)
        Me.MailingAddressLabel.Name = "MailingAddressLabel"
        Me.MailingAddressLabel.Size = New System.Drawing.Size(56, 20)
        Me.MailingAddressLabel.TabIndex = 109
        Me.MailingAddressLabel.Text = "Address:"
        Me.MailingAddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BillingAddressGroupBox
        '
        Me.BillingAddressGroupBox.Controls.Add(Me.BillingAddressEditBox)
        Me.BillingAddressGroupBox.Controls.Add(Me.BillingStateComboBox)
        Me.BillingAddressGroupBox.Controls.Add(Me.BillingCountryComboBox)
        Me.BillingAddressGroupBox.Controls.Add(Me.BillingZipEditBox)
        Me.BillingAddressGroupBox.Controls.Add(Me.BillingCityEditBox)
        Me.BillingAddressGroupBox.Controls.Add(Me.BillingSameCheckBox)
        Me.BillingAddressGroupBox.Controls.Add(Me.BillingZipLabel)
        Me.BillingAddressGroupBox.Controls.Add(Me.BillingCityLabel)
        Me.BillingAddressGroupBox.Controls.Add(Me.BillingStateLabel)
        Me.BillingAddressGroupBox.Controls.Add(Me.BillingCountryLabel)
        Me.BillingAddressGroupBox.Controls.Add(Me.BillingAddressLabel)
        Me.BillingAddressGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BillingAddressGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.LeftTopRightBottom
        Me.BillingAddressGroupBox.Location = New System.Drawing.Point(320, 0)
        Me.BillingAddressGroupBox.Name = "BillingAddressGroupBox"
        Me.BillingAddressGroupBox.Size = New System.Drawing.Size(365, 206)
        Me.BillingAddressGroupBox.TabIndex = 136
        Me.BillingAddressGroupBox.Text = "Billing Address"
        '
        'BillingAddressEditBox
        '
        Me.BillingAddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.BillingAddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillingAddressEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillingAddressEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.BillingAddressEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillingAddressEditBox, "General==>Billing Address")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillingAddressEditBox, "")
        Me.BillingAddressEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BillingAddressEditBox.Location = New System.Drawing.Point(90, 47)
        Me.BillingAddressEditBox.MaxLength = 200
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.BillingAddressEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.BillingAddressEditBox, "")
        Me.BillingAddressEditBox.Multiline = True
        Me.BillingAddressEditBox.Name = "BillingAddressEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.BillingAddressEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.BillingAddressEditBox, False)
        Me.BillingAddressEditBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.BillingAddressEditBox.Size = New System.Drawing.Size(180, 40)
        Me.BillingAddressEditBox.TabIndex = 20
        Me.BillingAddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'BillingStateComboBox
        '
        Me.BillingStateComboBox.AllowDelete = False
        Me.BillingStateComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.BillingStateComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillingStateComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillingStateComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.BillingStateComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        ComboBoxSta2_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.BillingStateComboBox.DesignTimeLayout = ComboBoxSta2_DesignTimeLayout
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
        Me.BillingStateComboBox.TabIndex = 24
        Me.BillingStateComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.BillingStateComboBox.Value = Nothing
        Me.BillingStateComboBox.ValueMember = "Id"
        Me.BillingStateComboBox.WasSelected = False
        '
        'BillingCountryComboBox
        '
        Me.BillingCountryComboBox.AllowDelete = False
        Me.BillingCountryComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.BillingCountryComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillingCountryComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillingCountryComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.BillingCountryComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        ComboBoxCty2_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
        Me.BillingCountryComboBox.DesignTimeLayout = ComboBoxCty2_DesignTimeLayout
        Me.BillingCountryComboBox.DisplayMember = "Id"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillingCountryComboBox, "General==>Billing Country")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillingCountryComboBox, "")
        Me.BillingCountryComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BillingCountryComboBox.IsMouseWheelEnabled = True
        Me.BillingCountryComboBox.Location = New System.Drawing.Point(90, 151)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.BillingCountryComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.BillingCountryComboBox, "")
        Me.BillingCountryComboBox.Name = "BillingCountryComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.BillingCountryComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.BillingCountryComboBox, False)
        Me.BillingCountryComboBox.SelectedItem = Nothing
        Me.BillingCountryComboBox.SelectedObject = Nothing
        Me.BillingCountryComboBox.Size = New System.Drawing.Size(180, 20)
        Me.BillingCountryComboBox.SortName = Nothing
        Me.BillingCountryComboBox.TabIndex = 23
        Me.BillingCountryComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.BillingCountryComboBox.Value = Nothing
        Me.BillingCountryComboBox.ValueMember = "Id"
        Me.BillingCountryComboBox.WasSelected = False
        '
        'BillingZipEditBox
        '
        Me.BillingZipEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.BillingZipEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillingZipEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillingZipEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.BillingZipEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillingZipEditBox, "General==>Billing Zip Code")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillingZipEditBox, "")
        Me.BillingZipEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BillingZipEditBox.Location = New System.Drawing.Point(90, 123)
        Me.BillingZipEditBox.MaxLength = 15
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.BillingZipEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.BillingZipEditBox, "")
        Me.BillingZipEditBox.Name = "BillingZipEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.BillingZipEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.BillingZipEditBox, False)
        Me.BillingZipEditBox.Size = New System.Drawing.Size(180, 20)
        Me.BillingZipEditBox.TabIndex = 22
        Me.BillingZipEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'BillingCityEditBox
        '
        Me.BillingCityEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.BillingCityEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillingCityEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillingCityEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.BillingCityEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillingCityEditBox, "General==>Billing City")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillingCityEditBox, "")
        Me.BillingCityEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BillingCityEditBox.Location = New System.Drawing.Point(90, 95)
        Me.BillingCityEditBox.MaxLength = 20
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.BillingCityEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.BillingCityEditBox, "")
        Me.BillingCityEditBox.Name = "BillingCityEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.BillingCityEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.BillingCityEditBox, False)
        Me.BillingCityEditBox.Size = New System.Drawing.Size(180, 20)
        Me.BillingCityEditBox.TabIndex = 21
        Me.BillingCityEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'BillingSameCheckBox
        '
        Me.BillingSameCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BillingSameCheckBox.Location = New System.Drawing.Point(8, 19)
        Me.BillingSameCheckBox.Name = "BillingSameCheckBox"
        Me.BillingSameCheckBox.Size = New System.Drawing.Size(202, 23)
        Me.BillingSameCheckBox.TabIndex = 19
        Me.BillingSameCheckBox.Text = "Same as Mailing Address"
        '
        'BillingZipLabel
        '
        Me.BillingZipLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BillingZipLabel.Location = New System.Drawing.Point(8, 123)
        Me.BillingZipLabel.Name = "BillingZipLabel"
        Me.BillingZipLabel.Size = New System.Drawing.Size(64, 20)
        Me.BillingZipLabel.TabIndex = 134
        Me.BillingZipLabel.Text = "Zip Code:"
        Me.BillingZipLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BillingCityLabel
        '
        Me.BillingCityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BillingCityLabel.Location = New System.Drawing.Point(8, 95)
        Me.BillingCityLabel.Name = "BillingCityLabel"
        Me.BillingCityLabel.Size = New System.Drawing.Size(64, 20)
        Me.BillingCityLabel.TabIndex = 133
        Me.BillingCityLabel.Text = "City:"
        Me.BillingCityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BillingStateLabel
        '
        Me.BillingStateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BillingStateLabel.Location = New System.Drawing.Point(8, 179)
        Me.BillingStateLabel.Name = "BillingStateLabel"
        Me.BillingStateLabel.Size = New System.Drawing.Size(75, 20)
        Me.BillingStateLabel.TabIndex = 132
        Me.BillingStateLabel.Text = "State/Region:"
        Me.BillingStateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BillingCountryLabel
        '
        Me.BillingCountryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BillingCountryLabel.Location = New System.Drawing.Point(8, 151)
        Me.BillingCountryLabel.Name = "BillingCountryLabel"
        Me.BillingCountryLabel.Size = New System.Drawing.Size(64, 20)
        Me.BillingCountryLabel.TabIndex = 131
        Me.BillingCountryLabel.Text = "Country:"
        Me.BillingCountryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BillingAddressLabel
        '
        Me.BillingAddressLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BillingAddressLabel.Location = New System.Drawing.Point(8, 56)
        Me.BillingAddressLabel.Name = "BillingAddressLabel"
        Me.BillingAddressLabel.Size = New System.Drawing.Size(64, 20)
        Me.BillingAddressLabel.TabIndex = 130
        Me.BillingAddressLabel.Text = " Address:"
        Me.BillingAddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GeneralDataGroupBox
        '
        Me.GeneralDataGroupBox.Controls.Add(Me.AddressEditBox)
        Me.GeneralDataGroupBox.Controls.Add(Me.UiComboBoxStatus)
        Me.GeneralDataGroupBox.Controls.Add(Me.CountryComboBox)
        Me.GeneralDataGroupBox.Controls.Add(Me.StateComboBox)
        Me.GeneralDataGroupBox.Controls.Add(Me.EditBoxItemCategory)
        Me.GeneralDataGroupBox.Controls.Add(Me.OfficeFaxEditBox)
        Me.GeneralDataGroupBox.Controls.Add(Me.OfficePhoneEditBox)
        Me.GeneralDataGroupBox.Controls.Add(Me.WebPageEditBox)
        Me.GeneralDataGroupBox.Controls.Add(Me.LastNameEditBox)
        Me.GeneralDataGroupBox.Controls.Add(Me.ZipEditBox)
        Me.GeneralDataGroupBox.Controls.Add(Me.CityEditBox)
        Me.GeneralDataGroupBox.Controls.Add(Me.NameEditBox)
        Me.GeneralDataGroupBox.Controls.Add(Me.LabelStatus)
        Me.GeneralDataGroupBox.Controls.Add(Me.OfficeFaxLabel)
        Me.GeneralDataGroupBox.Controls.Add(Me.OfficePhoneLabel)
        Me.GeneralDataGroupBox.Controls.Add(Me.WebPageLabel)
        Me.GeneralDataGroupBox.Controls.Add(Me.CategoryLabel)
        Me.GeneralDataGroupBox.Controls.Add(Me.LastNameLabel)
        Me.GeneralDataGroupBox.Controls.Add(Me.ZipLabel)
        Me.GeneralDataGroupBox.Controls.Add(Me.StateLabel)
        Me.GeneralDataGroupBox.Controls.Add(Me.CityLabel)
        Me.GeneralDataGroupBox.Controls.Add(Me.CountryLabel)
        Me.GeneralDataGroupBox.Controls.Add(Me.AddressLabel)
        Me.GeneralDataGroupBox.Controls.Add(Me.NameLabel)
        Me.GeneralDataGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.GeneralDataGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GeneralDataGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.LeftTopRightBottom
        Me.GeneralDataGroupBox.Location = New System.Drawing.Point(5, 5)
        Me.GeneralDataGroupBox.Name = "GeneralDataGroupBox"
        Me.GeneralDataGroupBox.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.GeneralDataGroupBox.Size = New System.Drawing.Size(866, 266)
        Me.GeneralDataGroupBox.TabIndex = 0
        Me.GeneralDataGroupBox.Text = "Business Details"
        '
        'AddressEditBox
        '
        Me.AddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AddressEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AddressEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AddressEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AddressEditBox, "General==>Address")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AddressEditBox, "")
        Me.AddressEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddressEditBox.Location = New System.Drawing.Point(90, 80)
        Me.AddressEditBox.MaxLength = 200
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AddressEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AddressEditBox, "")
        Me.AddressEditBox.Multiline = True
        Me.AddressEditBox.Name = "AddressEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AddressEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AddressEditBox, False)
        Me.AddressEditBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AddressEditBox.Size = New System.Drawing.Size(180, 40)
        Me.AddressEditBox.TabIndex = 3
        Me.AddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'UiComboBoxStatus
        '
        Me.UiComboBoxStatus.AllowDelete = False
        Me.UiComboBoxStatus.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.UiComboBoxStatus.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxStatus, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxStatus, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxStatus, Obtavo.Windows.Forms.DataTypeConstants.String)
        ComboBoxStatus1_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
        Me.UiComboBoxStatus.DesignTimeLayout = ComboBoxStatus1_DesignTimeLayout
        Me.UiComboBoxStatus.DisplayMember = "Description"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxStatus, "General==>Contact Status")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxStatus, "")
        Me.UiComboBoxStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiComboBoxStatus.IsMouseWheelEnabled = True
        Me.UiComboBoxStatus.Location = New System.Drawing.Point(410, 108)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxStatus, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxStatus, "")
        Me.UiComboBoxStatus.Name = "UiComboBoxStatus"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxStatus, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxStatus, False)
        Me.UiComboBoxStatus.SelectedItem = Nothing
        Me.UiComboBoxStatus.SelectedObject = Nothing
        Me.UiComboBoxStatus.Size = New System.Drawing.Size(180, 20)
        Me.UiComboBoxStatus.SortName = Nothing
        Me.UiComboBoxStatus.TabIndex = 153
        Me.UiComboBoxStatus.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.UiComboBoxStatus.Value = Nothing
        Me.UiComboBoxStatus.ValueMember = "Id"
        Me.UiComboBoxStatus.Visible = False
        Me.UiComboBoxStatus.WasSelected = False
        '
        'CountryComboBox
        '
        Me.CountryComboBox.AllowDelete = False
        Me.CountryComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CountryComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CountryComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CountryComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.CountryComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        ComboBoxCry_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
        Me.CountryComboBox.DesignTimeLayout = ComboBoxCry_DesignTimeLayout
        Me.CountryComboBox.DisplayMember = "Id"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.CountryComboBox, "General==>Country ")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.CountryComboBox, "")
        Me.CountryComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CountryComboBox.IsMouseWheelEnabled = True
        Me.CountryComboBox.Location = New System.Drawing.Point(90, 184)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.CountryComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.CountryComboBox, "")
        Me.CountryComboBox.Name = "CountryComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CountryComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.CountryComboBox, False)
        Me.CountryComboBox.SelectedItem = Nothing
        Me.CountryComboBox.SelectedObject = Nothing
        Me.CountryComboBox.Size = New System.Drawing.Size(180, 20)
        Me.CountryComboBox.SortName = Nothing
        Me.CountryComboBox.TabIndex = 6
        Me.CountryComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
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
        Me.MainErrorTextBoxValidator.SetDataType(Me.StateComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        ComboBoxSt_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout7.LayoutString")
        Me.StateComboBox.DesignTimeLayout = ComboBoxSt_DesignTimeLayout
        Me.StateComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.StateComboBox, "General==>State")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.StateComboBox, "")
        Me.StateComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.StateComboBox.IsMouseWheelEnabled = True
        Me.StateComboBox.Location = New System.Drawing.Point(90, 212)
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
        Me.StateComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.StateComboBox.Value = Nothing
        Me.StateComboBox.ValueMember = "Id"
        Me.StateComboBox.WasSelected = False
        '
        'EditBoxItemCategory
        '
        Me.EditBoxItemCategory.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBoxItemCategory.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBoxItemCategory.BackColor = System.Drawing.Color.White
        Me.EditBoxItemCategory.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxItemCategory.ButtonImage = CType(resources.GetObject("EditBoxItemCategory.ButtonImage"), System.Drawing.Image)
        Me.EditBoxItemCategory.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxItemCategory, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxItemCategory, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxItemCategory, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxItemCategory, "General==>Category")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxItemCategory, "")
        Me.EditBoxItemCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxItemCategory.Location = New System.Drawing.Point(90, 240)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxItemCategory, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxItemCategory, "")
        Me.EditBoxItemCategory.Name = "EditBoxItemCategory"
        Me.EditBoxItemCategory.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxItemCategory, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxItemCategory, False)
        Me.EditBoxItemCategory.Size = New System.Drawing.Size(180, 20)
        Me.EditBoxItemCategory.TabIndex = 8
        Me.EditBoxItemCategory.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'OfficeFaxEditBox
        '
        Me.OfficeFaxEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.OfficeFaxEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.OfficeFaxEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.OfficeFaxEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.OfficeFaxEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.OfficeFaxEditBox, "General==>Office Fax")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.OfficeFaxEditBox, "")
        Me.OfficeFaxEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.OfficeFaxEditBox.Location = New System.Drawing.Point(410, 52)
        Me.OfficeFaxEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.OfficeFaxEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.OfficeFaxEditBox, "")
        Me.OfficeFaxEditBox.Name = "OfficeFaxEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.OfficeFaxEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.OfficeFaxEditBox, False)
        Me.OfficeFaxEditBox.Size = New System.Drawing.Size(180, 20)
        Me.OfficeFaxEditBox.TabIndex = 10
        Me.OfficeFaxEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'OfficePhoneEditBox
        '
        Me.OfficePhoneEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.OfficePhoneEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.OfficePhoneEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.OfficePhoneEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.OfficePhoneEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.OfficePhoneEditBox, "General==>Office Phone")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.OfficePhoneEditBox, "")
        Me.OfficePhoneEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.OfficePhoneEditBox.Location = New System.Drawing.Point(410, 24)
        Me.OfficePhoneEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.OfficePhoneEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.OfficePhoneEditBox, "")
        Me.OfficePhoneEditBox.Name = "OfficePhoneEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.OfficePhoneEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.OfficePhoneEditBox, False)
        Me.OfficePhoneEditBox.Size = New System.Drawing.Size(180, 20)
        Me.OfficePhoneEditBox.TabIndex = 9
        Me.OfficePhoneEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'WebPageEditBox
        '
        Me.WebPageEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.WebPageEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.WebPageEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.WebPageEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.WebPageEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.WebPageEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.WebPageEditBox, "General==>Web Page")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.WebPageEditBox, "")
        Me.WebPageEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WebPageEditBox.Location = New System.Drawing.Point(410, 80)
        Me.WebPageEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.WebPageEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.WebPageEditBox, "")
        Me.WebPageEditBox.Name = "WebPageEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.WebPageEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.WebPageEditBox, False)
        Me.WebPageEditBox.Size = New System.Drawing.Size(180, 20)
        Me.WebPageEditBox.TabIndex = 11
        Me.WebPageEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LastNameEditBox
        '
        Me.LastNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.LastNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.LastNameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.LastNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.LastNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.LastNameEditBox, "General==>Initials")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.LastNameEditBox, "")
        Me.LastNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LastNameEditBox.Location = New System.Drawing.Point(90, 52)
        Me.LastNameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.LastNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.LastNameEditBox, "")
        Me.LastNameEditBox.Name = "LastNameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.LastNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.LastNameEditBox, False)
        Me.LastNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.LastNameEditBox.TabIndex = 2
        Me.LastNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ZipEditBox
        '
        Me.ZipEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ZipEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ZipEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ZipEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ZipEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ZipEditBox, "General==>Zip Code")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ZipEditBox, "")
        Me.ZipEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ZipEditBox.Location = New System.Drawing.Point(90, 156)
        Me.ZipEditBox.MaxLength = 15
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ZipEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ZipEditBox, "")
        Me.ZipEditBox.Name = "ZipEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ZipEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ZipEditBox, False)
        Me.ZipEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ZipEditBox.TabIndex = 5
        Me.ZipEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'CityEditBox
        '
        Me.CityEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CityEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CityEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CityEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.CityEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.CityEditBox, "General==>City")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.CityEditBox, "")
        Me.CityEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CityEditBox.Location = New System.Drawing.Point(90, 128)
        Me.CityEditBox.MaxLength = 20
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.CityEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.CityEditBox, "")
        Me.CityEditBox.Name = "CityEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CityEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.CityEditBox, False)
        Me.CityEditBox.Size = New System.Drawing.Size(180, 20)
        Me.CityEditBox.TabIndex = 4
        Me.CityEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'NameEditBox
        '
        Me.NameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.NameEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NameEditBox, "Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.NameEditBox, "")
        Me.MainErrorProvider.SetError(Me.NameEditBox, "General==>Name is required.")
        Me.NameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.NameEditBox.Location = New System.Drawing.Point(90, 24)
        Me.NameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.NameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.NameEditBox, "")
        Me.NameEditBox.Name = "NameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.NameEditBox, True)
        Me.NameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.NameEditBox.TabIndex = 1
        Me.NameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelStatus
        '
        Me.LabelStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.LabelStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelStatus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelStatus.Location = New System.Drawing.Point(328, 108)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(100, 20)
        Me.LabelStatus.TabIndex = 150
        Me.LabelStatus.Text = "Contact Status:"
        Me.LabelStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelStatus.Visible = False
        '
        'OfficeFaxLabel
        '
        Me.OfficeFaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.OfficeFaxLabel.Location = New System.Drawing.Point(328, 52)
        Me.OfficeFaxLabel.Name = "OfficeFaxLabel"
        Me.OfficeFaxLabel.Size = New System.Drawing.Size(100, 20)
        Me.OfficeFaxLabel.TabIndex = 147
        Me.OfficeFaxLabel.Text = "Office Fax:"
        Me.OfficeFaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OfficePhoneLabel
        '
        Me.OfficePhoneLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.OfficePhoneLabel.Location = New System.Drawing.Point(328, 24)
        Me.OfficePhoneLabel.Name = "OfficePhoneLabel"
        Me.OfficePhoneLabel.Size = New System.Drawing.Size(100, 20)
        Me.OfficePhoneLabel.TabIndex = 146
        Me.OfficePhoneLabel.Text = "Office Phone:"
        Me.OfficePhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WebPageLabel
        '
        Me.WebPageLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WebPageLabel.Location = New System.Drawing.Point(328, 80)
        Me.WebPageLabel.Name = "WebPageLabel"
        Me.WebPageLabel.Size = New System.Drawing.Size(100, 20)
        Me.WebPageLabel.TabIndex = 143
        Me.WebPageLabel.Text = "Web Page:"
        Me.WebPageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CategoryLabel
        '
        Me.CategoryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CategoryLabel.Location = New System.Drawing.Point(8, 240)
        Me.CategoryLabel.Name = "CategoryLabel"
        Me.CategoryLabel.Size = New System.Drawing.Size(72, 20)
        Me.CategoryLabel.TabIndex = 100
        Me.CategoryLabel.Text = "Category:"
        Me.CategoryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LastNameLabel
        '
        Me.LastNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastNameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LastNameLabel.Location = New System.Drawing.Point(8, 52)
        Me.LastNameLabel.Name = "LastNameLabel"
        Me.LastNameLabel.Size = New System.Drawing.Size(72, 20)
        Me.LastNameLabel.TabIndex = 102
        Me.LastNameLabel.Text = "Initials:"
        Me.LastNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ZipLabel
        '
        Me.ZipLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZipLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZipLabel.Location = New System.Drawing.Point(8, 156)
        Me.ZipLabel.Name = "ZipLabel"
        Me.ZipLabel.Size = New System.Drawing.Size(72, 20)
        Me.ZipLabel.TabIndex = 123
        Me.ZipLabel.Text = "Zip Code:"
        Me.ZipLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateLabel
        '
        Me.StateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StateLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateLabel.Location = New System.Drawing.Point(8, 212)
        Me.StateLabel.Name = "StateLabel"
        Me.StateLabel.Size = New System.Drawing.Size(75, 20)
        Me.StateLabel.TabIndex = 122
        Me.StateLabel.Text = "State/Region:"
        Me.StateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CityLabel
        '
        Me.CityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CityLabel.Location = New System.Drawing.Point(8, 128)
        Me.CityLabel.Name = "CityLabel"
        Me.CityLabel.Size = New System.Drawing.Size(72, 20)
        Me.CityLabel.TabIndex = 114
        Me.CityLabel.Text = "City:"
        Me.CityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CountryLabel
        '
        Me.CountryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountryLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CountryLabel.Location = New System.Drawing.Point(8, 184)
        Me.CountryLabel.Name = "CountryLabel"
        Me.CountryLabel.Size = New System.Drawing.Size(72, 20)
        Me.CountryLabel.TabIndex = 104
        Me.CountryLabel.Text = "Country:"
        Me.CountryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddressLabel
        '
        Me.AddressLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddressLabel.Location = New System.Drawing.Point(8, 80)
        Me.AddressLabel.Name = "AddressLabel"
        Me.AddressLabel.Size = New System.Drawing.Size(72, 20)
        Me.AddressLabel.TabIndex = 103
        Me.AddressLabel.Text = "Address:"
        Me.AddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NameLabel
        '
        Me.NameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameLabel.Location = New System.Drawing.Point(8, 24)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(72, 20)
        Me.NameLabel.TabIndex = 101
        Me.NameLabel.Text = "Name:"
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UiTabPageDetails
        '
        Me.UiTabPageDetails.AutoScroll = True
        Me.UiTabPageDetails.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.UiTabPageDetails.AutoScrollMinSize = New System.Drawing.Size(742, 370)
        Me.UiTabPageDetails.Controls.Add(Me.PanelOwnerRelatedWarehouses)
        Me.UiTabPageDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiTabPageDetails.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPageDetails.Name = "UiTabPageDetails"
        Me.UiTabPageDetails.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPageDetails.Size = New System.Drawing.Size(886, 561)
        Me.UiTabPageDetails.TabIndex = 15
        Me.UiTabPageDetails.Text = "Details"
        Me.UiTabPageDetails.Visible = False
        '
        'PanelOwnerRelatedWarehouses
        '
        Me.PanelOwnerRelatedWarehouses.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PanelOwnerRelatedWarehouses.Controls.Add(Me.AliasesGroupBox)
        Me.PanelOwnerRelatedWarehouses.Controls.Add(Me.DetailsGroupBox)
        Me.PanelOwnerRelatedWarehouses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelOwnerRelatedWarehouses.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelOwnerRelatedWarehouses.Location = New System.Drawing.Point(5, 5)
        Me.PanelOwnerRelatedWarehouses.Name = "PanelOwnerRelatedWarehouses"
        Me.PanelOwnerRelatedWarehouses.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelOwnerRelatedWarehouses.Size = New System.Drawing.Size(876, 551)
        Me.PanelOwnerRelatedWarehouses.TabIndex = 3
        '
        'AliasesGroupBox
        '
        Me.AliasesGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.AliasesGroupBox.Controls.Add(Me.EditAliasButton)
        Me.AliasesGroupBox.Controls.Add(Me.AddAliasButton)
        Me.AliasesGroupBox.Controls.Add(Me.DataGridAliase)
        Me.AliasesGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AliasesGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AliasesGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.LeftTopRightBottom
        Me.AliasesGroupBox.Location = New System.Drawing.Point(5, 174)
        Me.AliasesGroupBox.Name = "AliasesGroupBox"
        Me.AliasesGroupBox.Padding = New System.Windows.Forms.Padding(10, 5, 0, 36)
        Me.AliasesGroupBox.Size = New System.Drawing.Size(866, 200)
        Me.AliasesGroupBox.TabIndex = 1
        Me.AliasesGroupBox.Text = "Aliases"
        '
        'EditAliasButton
        '
        Me.EditAliasButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditAliasButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.EditAliasButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditAliasButton.Image = CType(resources.GetObject("EditAliasButton.Image"), System.Drawing.Image)
        Me.EditAliasButton.Location = New System.Drawing.Point(146, 169)
        Me.EditAliasButton.Name = "EditAliasButton"
        Me.EditAliasButton.Size = New System.Drawing.Size(124, 24)
        Me.EditAliasButton.TabIndex = 13
        Me.EditAliasButton.Text = "Edit Alias..."
        '
        'AddAliasButton
        '
        Me.AddAliasButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddAliasButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.AddAliasButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddAliasButton.Image = CType(resources.GetObject("AddAliasButton.Image"), System.Drawing.Image)
        Me.AddAliasButton.Location = New System.Drawing.Point(10, 169)
        Me.AddAliasButton.Name = "AddAliasButton"
        Me.AddAliasButton.Size = New System.Drawing.Size(124, 24)
        Me.AddAliasButton.TabIndex = 12
        Me.AddAliasButton.Text = "Add Alias..."
        '
        'DataGridAliase
        '
        Me.DataGridAliase.AlternatingColors = True
        Me.DataGridAliase.ByWhichColumnToSort = Nothing
        Me.DataGridAliase.ColumnAutoResize = True
        Me.DataGridAliase.ColumnToSort = Nothing
        Me.DataGridAliase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridAliase.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.DataGridAliase.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.DataGridAliase.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.DataGridAliase.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.DataGridAliase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DataGridAliase.GroupByBoxVisible = False
        Me.DataGridAliase.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.DataGridAliase.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.DataGridAliase.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Office2007
        Me.DataGridAliase.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.DataGridAliase.HideSelection = Janus.Windows.GridEX.HideSelection.EmptyRows
        Me.DataGridAliase.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridAliase.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        DataGridAliase_DesignTimeLayout.IsCurrentLayout = True
        DataGridAliase_DesignTimeLayout.Key = "ManagerAlias"
        DataGridAliase_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout8.LayoutString")
        Me.DataGridAliase.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {DataGridAliase_DesignTimeLayout})
        Me.DataGridAliase.Location = New System.Drawing.Point(10, 23)
        Me.DataGridAliase.Name = "DataGridAliase"
        Me.DataGridAliase.RecordNavigator = True
        Me.DataGridAliase.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.DataGridAliase.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridAliase.ShowEmptyMessage = False
        Me.DataGridAliase.Size = New System.Drawing.Size(856, 138)
        Me.DataGridAliase.TabIndex = 14
        Me.DataGridAliase.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextCell
        Me.DataGridAliase.TotalRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.DataGridAliase.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'DetailsGroupBox
        '
        Me.DetailsGroupBox.Controls.Add(Me.BirthdayCalendarCombo)
        Me.DetailsGroupBox.Controls.Add(Me.ManagerNameEditBox)
        Me.DetailsGroupBox.Controls.Add(Me.MobilePhoneEditBox)
        Me.DetailsGroupBox.Controls.Add(Me.ContactEmailEditBox)
        Me.DetailsGroupBox.Controls.Add(Me.ContactNameEditBox)
        Me.DetailsGroupBox.Controls.Add(Me.TitleEditBox)
        Me.DetailsGroupBox.Controls.Add(Me.AssistansNameEditBox)
        Me.DetailsGroupBox.Controls.Add(Me.ProfessionEditBox)
        Me.DetailsGroupBox.Controls.Add(Me.DepartmentEditBox)
        Me.DetailsGroupBox.Controls.Add(Me.OfficeNameEditBox)
        Me.DetailsGroupBox.Controls.Add(Me.TitleLabel)
        Me.DetailsGroupBox.Controls.Add(Me.ContactNameLabel)
        Me.DetailsGroupBox.Controls.Add(Me.ProfessionLabel)
        Me.DetailsGroupBox.Controls.Add(Me.DepartmentLabel)
        Me.DetailsGroupBox.Controls.Add(Me.OfficeLabel)
        Me.DetailsGroupBox.Controls.Add(Me.ManagerNameLabel)
        Me.DetailsGroupBox.Controls.Add(Me.MobilePhoneLabel)
        Me.DetailsGroupBox.Controls.Add(Me.ContactEmailLabel)
        Me.DetailsGroupBox.Controls.Add(Me.BirthdayLabel)
        Me.DetailsGroupBox.Controls.Add(Me.AssistantNameLabel)
        Me.DetailsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.DetailsGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailsGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.LeftTopRightBottom
        Me.DetailsGroupBox.Location = New System.Drawing.Point(5, 5)
        Me.DetailsGroupBox.Name = "DetailsGroupBox"
        Me.DetailsGroupBox.Size = New System.Drawing.Size(866, 169)
        Me.DetailsGroupBox.TabIndex = 1
        Me.DetailsGroupBox.Text = "Contact Details"
        '
        'BirthdayCalendarCombo
        '
        Me.BirthdayCalendarCombo.Checked = False
        Me.BirthdayCalendarCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
        Me.BirthdayCalendarCombo.DropDownCalendar.Location = New System.Drawing.Point(15, 35)
        Me.BirthdayCalendarCombo.DropDownCalendar.Name = ""
        Me.BirthdayCalendarCombo.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.BirthdayCalendarCombo.DropDownCalendar.TabIndex = 0
        Me.BirthdayCalendarCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.BirthdayCalendarCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BirthdayCalendarCombo.IsNullDate = True
        Me.BirthdayCalendarCombo.Location = New System.Drawing.Point(410, 24)
        Me.BirthdayCalendarCombo.MinDate = New Date(1900, 9, 10, 0, 0, 0, 0)
        Me.BirthdayCalendarCombo.Name = "BirthdayCalendarCombo"
        Me.BirthdayCalendarCombo.Nullable = True
        Me.BirthdayCalendarCombo.ShowNullButton = True
        Me.BirthdayCalendarCombo.Size = New System.Drawing.Size(180, 20)
        Me.BirthdayCalendarCombo.TabIndex = 7
        '
        'ManagerNameEditBox
        '
        Me.ManagerNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ManagerNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ManagerNameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ManagerNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ManagerNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ManagerNameEditBox, "Details==>Manager Name")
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
        Me.ManagerNameEditBox.TabIndex = 9
        Me.ManagerNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'MobilePhoneEditBox
        '
        Me.MobilePhoneEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.MobilePhoneEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MobilePhoneEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MobilePhoneEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.MobilePhoneEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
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
        Me.MobilePhoneEditBox.TabIndex = 10
        Me.MobilePhoneEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ContactEmailEditBox
        '
        Me.ContactEmailEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ContactEmailEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ContactEmailEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ContactEmailEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ContactEmailEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ContactEmailEditBox, "Details ==>Contact Email")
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
        Me.ContactEmailEditBox.TabIndex = 11
        Me.ContactEmailEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ContactNameEditBox
        '
        Me.ContactNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ContactNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ContactNameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ContactNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ContactNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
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
        Me.ContactNameEditBox.Size = New System.Drawing.Size(176, 20)
        Me.ContactNameEditBox.TabIndex = 2
        Me.ContactNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'TitleEditBox
        '
        Me.TitleEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.TitleEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TitleEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TitleEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TitleEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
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
        Me.TitleEditBox.Size = New System.Drawing.Size(176, 20)
        Me.TitleEditBox.TabIndex = 5
        Me.TitleEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'AssistansNameEditBox
        '
        Me.AssistansNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AssistansNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.AssistansNameEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AssistansNameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AssistansNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AssistansNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AssistansNameEditBox, "Details==>Assitant Name")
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
        Me.AssistansNameEditBox.TabIndex = 8
        Me.AssistansNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ProfessionEditBox
        '
        Me.ProfessionEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ProfessionEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ProfessionEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ProfessionEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ProfessionEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ProfessionEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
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
        Me.ProfessionEditBox.Size = New System.Drawing.Size(176, 20)
        Me.ProfessionEditBox.TabIndex = 3
        Me.ProfessionEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'DepartmentEditBox
        '
        Me.DepartmentEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.DepartmentEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.DepartmentEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DepartmentEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DepartmentEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.DepartmentEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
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
        Me.DepartmentEditBox.Size = New System.Drawing.Size(176, 20)
        Me.DepartmentEditBox.TabIndex = 4
        Me.DepartmentEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'OfficeNameEditBox
        '
        Me.OfficeNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.OfficeNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.OfficeNameEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.OfficeNameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.OfficeNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.OfficeNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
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
        Me.OfficeNameEditBox.Size = New System.Drawing.Size(176, 20)
        Me.OfficeNameEditBox.TabIndex = 6
        Me.OfficeNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'TitleLabel
        '
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(8, 108)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(104, 20)
        Me.TitleLabel.TabIndex = 148
        Me.TitleLabel.Text = "Title:"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContactNameLabel
        '
        Me.ContactNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactNameLabel.Location = New System.Drawing.Point(8, 24)
        Me.ContactNameLabel.Name = "ContactNameLabel"
        Me.ContactNameLabel.Size = New System.Drawing.Size(104, 20)
        Me.ContactNameLabel.TabIndex = 138
        Me.ContactNameLabel.Text = "Contact Name:"
        Me.ContactNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProfessionLabel
        '
        Me.ProfessionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfessionLabel.Location = New System.Drawing.Point(8, 52)
        Me.ProfessionLabel.Name = "ProfessionLabel"
        Me.ProfessionLabel.Size = New System.Drawing.Size(104, 20)
        Me.ProfessionLabel.TabIndex = 139
        Me.ProfessionLabel.Text = "Profession:"
        Me.ProfessionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DepartmentLabel
        '
        Me.DepartmentLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepartmentLabel.Location = New System.Drawing.Point(8, 80)
        Me.DepartmentLabel.Name = "DepartmentLabel"
        Me.DepartmentLabel.Size = New System.Drawing.Size(104, 20)
        Me.DepartmentLabel.TabIndex = 140
        Me.DepartmentLabel.Text = "Department:"
        Me.DepartmentLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OfficeLabel
        '
        Me.OfficeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OfficeLabel.Location = New System.Drawing.Point(8, 136)
        Me.OfficeLabel.Name = "OfficeLabel"
        Me.OfficeLabel.Size = New System.Drawing.Size(104, 20)
        Me.OfficeLabel.TabIndex = 142
        Me.OfficeLabel.Text = "Office:"
        Me.OfficeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ManagerNameLabel
        '
        Me.ManagerNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManagerNameLabel.Location = New System.Drawing.Point(328, 80)
        Me.ManagerNameLabel.Name = "ManagerNameLabel"
        Me.ManagerNameLabel.Size = New System.Drawing.Size(104, 20)
        Me.ManagerNameLabel.TabIndex = 145
        Me.ManagerNameLabel.Text = "Manager Name:"
        Me.ManagerNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MobilePhoneLabel
        '
        Me.MobilePhoneLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MobilePhoneLabel.Location = New System.Drawing.Point(328, 108)
        Me.MobilePhoneLabel.Name = "MobilePhoneLabel"
        Me.MobilePhoneLabel.Size = New System.Drawing.Size(104, 20)
        Me.MobilePhoneLabel.TabIndex = 146
        Me.MobilePhoneLabel.Text = "Mobile Phone:"
        Me.MobilePhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContactEmailLabel
        '
        Me.ContactEmailLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactEmailLabel.Location = New System.Drawing.Point(328, 136)
        Me.ContactEmailLabel.Name = "ContactEmailLabel"
        Me.ContactEmailLabel.Size = New System.Drawing.Size(104, 20)
        Me.ContactEmailLabel.TabIndex = 147
        Me.ContactEmailLabel.Text = "Contact Email:"
        Me.ContactEmailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BirthdayLabel
        '
        Me.BirthdayLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BirthdayLabel.Location = New System.Drawing.Point(328, 24)
        Me.BirthdayLabel.Name = "BirthdayLabel"
        Me.BirthdayLabel.Size = New System.Drawing.Size(104, 20)
        Me.BirthdayLabel.TabIndex = 143
        Me.BirthdayLabel.Text = "Birthday:"
        Me.BirthdayLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AssistantNameLabel
        '
        Me.AssistantNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssistantNameLabel.Location = New System.Drawing.Point(328, 52)
        Me.AssistantNameLabel.Name = "AssistantNameLabel"
        Me.AssistantNameLabel.Size = New System.Drawing.Size(104, 20)
        Me.AssistantNameLabel.TabIndex = 144
        Me.AssistantNameLabel.Text = "Assistant Name:"
        Me.AssistantNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PriceListTabPage
        '
        Me.PriceListTabPage.AutoScroll = True
        Me.PriceListTabPage.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.PriceListTabPage.AutoScrollMinSize = New System.Drawing.Size(790, 480)
        Me.PriceListTabPage.Controls.Add(Me.SellBuyUiTab)
        Me.PriceListTabPage.Location = New System.Drawing.Point(1, 21)
        Me.PriceListTabPage.Name = "PriceListTabPage"
        Me.PriceListTabPage.Size = New System.Drawing.Size(886, 561)
        Me.PriceListTabPage.TabIndex = 16
        Me.PriceListTabPage.Text = "Price Lists"
        '
        'SellBuyUiTab
        '
        Me.SellBuyUiTab.Controls.Add(Me.SellTabPage)
        Me.SellBuyUiTab.Controls.Add(Me.BuyTabPage)
        Me.SellBuyUiTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SellBuyUiTab.Location = New System.Drawing.Point(0, 0)
        Me.SellBuyUiTab.Name = "SellBuyUiTab"
        Me.SellBuyUiTab.Size = New System.Drawing.Size(886, 561)
        Me.SellBuyUiTab.TabDisplay = Janus.Windows.UI.Tab.TabDisplay.Text
        Me.SellBuyUiTab.TabIndex = 0
        Me.SellBuyUiTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.SellTabPage, Me.BuyTabPage})
        Me.SellBuyUiTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'SellTabPage
        '
        Me.SellTabPage.Controls.Add(Me.PriceListPanel)
        Me.SellTabPage.Location = New System.Drawing.Point(1, 21)
        Me.SellTabPage.Name = "SellTabPage"
        Me.SellTabPage.Padding = New System.Windows.Forms.Padding(5)
        Me.SellTabPage.Size = New System.Drawing.Size(884, 539)
        Me.SellTabPage.StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SellTabPage.TabIndex = 0
        Me.SellTabPage.Text = CATEGORY_SELL
        '
        'PriceListPanel
        '
        Me.PriceListPanel.Controls.Add(Me.UiGroupBox2)
        Me.PriceListPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PriceListPanel.Location = New System.Drawing.Point(5, 5)
        Me.PriceListPanel.Name = "PriceListPanel"
        Me.PriceListPanel.Padding = New System.Windows.Forms.Padding(5, 5, 5, 10)
        Me.PriceListPanel.Size = New System.Drawing.Size(874, 529)
        Me.PriceListPanel.TabIndex = 8
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.Controls.Add(Me.SellDefaultPLButton)
        Me.UiGroupBox2.Controls.Add(Me.SellPriceListDataGrid)
        Me.UiGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiGroupBox2.FrameStyle = Janus.Windows.EditControls.FrameStyle.LeftTopRightBottom
        Me.UiGroupBox2.Location = New System.Drawing.Point(5, 5)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Padding = New System.Windows.Forms.Padding(10, 5, 0, 26)
        Me.UiGroupBox2.Size = New System.Drawing.Size(864, 514)
        Me.UiGroupBox2.TabIndex = 0
        Me.UiGroupBox2.Text = "Contact Price List "
        '
        'SellDefaultPLButton
        '
        Me.SellDefaultPLButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SellDefaultPLButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SellDefaultPLButton.Icon = CType(resources.GetObject("SellDefaultPLButton.Icon"), System.Drawing.Icon)
        Me.SellDefaultPLButton.Location = New System.Drawing.Point(10, 490)
        Me.SellDefaultPLButton.Name = "SellDefaultPLButton"
        Me.SellDefaultPLButton.Size = New System.Drawing.Size(124, 24)
        Me.SellDefaultPLButton.TabIndex = 2
        Me.SellDefaultPLButton.Text = "Default Price List"
        '
        'SellPriceListDataGrid
        '
        Me.SellPriceListDataGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.SellPriceListDataGrid.ByWhichColumnToSort = Nothing
        Me.SellPriceListDataGrid.ColumnAutoResize = True
        Me.SellPriceListDataGrid.ColumnToSort = Nothing
        Me.SellPriceListDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SellPriceListDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.SellPriceListDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.SellPriceListDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.SellPriceListDataGrid.FilterRowFormatStyle.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.Vertical
        Me.SellPriceListDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.SellPriceListDataGrid.GroupByBoxVisible = False
        Me.SellPriceListDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.SellPriceListDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.SellPriceListDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Office2007
        Me.SellPriceListDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.SellPriceListDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.SellPriceListDataGrid.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.SellPriceListDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.SellPriceListDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.EmptyRows
        Me.SellPriceListDataGrid.Hierarchical = True
        Me.SellPriceListDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SellPriceListDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        SellPriceListDataGrid_DesignTimeLayout.IsCurrentLayout = True
        SellPriceListDataGrid_DesignTimeLayout.Key = "WorkOrderViewGrid"
        SellPriceListDataGrid_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout9.LayoutString")
        Me.SellPriceListDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {SellPriceListDataGrid_DesignTimeLayout})
        Me.SellPriceListDataGrid.Location = New System.Drawing.Point(10, 23)
        Me.SellPriceListDataGrid.Name = "SellPriceListDataGrid"
        Me.SellPriceListDataGrid.RecordNavigator = True
        Me.SellPriceListDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.SellPriceListDataGrid.SelectedFormatStyle.BackColorGradient = System.Drawing.SystemColors.Highlight
        Me.SellPriceListDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SellPriceListDataGrid.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SellPriceListDataGrid.ShowEmptyMessage = False
        Me.SellPriceListDataGrid.Size = New System.Drawing.Size(854, 462)
        Me.SellPriceListDataGrid.TabIndex = 3
        Me.SellPriceListDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SellPriceListDataGrid.TreeLineColor = System.Drawing.Color.Empty
        Me.SellPriceListDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'BuyTabPage
        '
        Me.BuyTabPage.Controls.Add(Me.Panel1)
        Me.BuyTabPage.Location = New System.Drawing.Point(1, 21)
        Me.BuyTabPage.Name = "BuyTabPage"
        Me.BuyTabPage.Padding = New System.Windows.Forms.Padding(5)
        Me.BuyTabPage.Size = New System.Drawing.Size(884, 539)
        Me.BuyTabPage.StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BuyTabPage.TabIndex = 1
        Me.BuyTabPage.Text = CATEGORY_BUY
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.Panel1.AutoScrollMinSize = New System.Drawing.Size(760, 468)
        Me.Panel1.Controls.Add(Me.UiGroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5, 5, 5, 10)
        Me.Panel1.Size = New System.Drawing.Size(874, 529)
        Me.Panel1.TabIndex = 9
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Controls.Add(Me.BuyDefaultPLButton)
        Me.UiGroupBox1.Controls.Add(Me.BuyPriceListDataGrid)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.LeftTopRightBottom
        Me.UiGroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Padding = New System.Windows.Forms.Padding(10, 5, 0, 26)
        Me.UiGroupBox1.Size = New System.Drawing.Size(864, 514)
        Me.UiGroupBox1.TabIndex = 0
        Me.UiGroupBox1.Text = "Contact Price List "
        '
        'BuyDefaultPLButton
        '
        Me.BuyDefaultPLButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BuyDefaultPLButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BuyDefaultPLButton.Icon = CType(resources.GetObject("BuyDefaultPLButton.Icon"), System.Drawing.Icon)
        Me.BuyDefaultPLButton.Location = New System.Drawing.Point(10, 490)
        Me.BuyDefaultPLButton.Name = "BuyDefaultPLButton"
        Me.BuyDefaultPLButton.Size = New System.Drawing.Size(124, 24)
        Me.BuyDefaultPLButton.TabIndex = 4
        Me.BuyDefaultPLButton.Text = "Default Price List"
        '
        'BuyPriceListDataGrid
        '
        Me.BuyPriceListDataGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.BuyPriceListDataGrid.ByWhichColumnToSort = Nothing
        Me.BuyPriceListDataGrid.ColumnAutoResize = True
        Me.BuyPriceListDataGrid.ColumnToSort = Nothing
        Me.BuyPriceListDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BuyPriceListDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.BuyPriceListDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.BuyPriceListDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.BuyPriceListDataGrid.FilterRowFormatStyle.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.Vertical
        Me.BuyPriceListDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BuyPriceListDataGrid.GroupByBoxVisible = False
        Me.BuyPriceListDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.BuyPriceListDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.BuyPriceListDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Office2007
        Me.BuyPriceListDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.BuyPriceListDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.BuyPriceListDataGrid.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.BuyPriceListDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.BuyPriceListDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.EmptyRows
        Me.BuyPriceListDataGrid.Hierarchical = True
        Me.BuyPriceListDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuyPriceListDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        BuyPriceListDataGrid_DesignTimeLayout.IsCurrentLayout = True
        BuyPriceListDataGrid_DesignTimeLayout.Key = "WorkOrderViewGrid"
        BuyPriceListDataGrid_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout10.LayoutString")
        Me.BuyPriceListDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {BuyPriceListDataGrid_DesignTimeLayout})
        Me.BuyPriceListDataGrid.Location = New System.Drawing.Point(10, 23)
        Me.BuyPriceListDataGrid.Name = "BuyPriceListDataGrid"
        Me.BuyPriceListDataGrid.RecordNavigator = True
        Me.BuyPriceListDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.BuyPriceListDataGrid.SelectedFormatStyle.BackColorGradient = System.Drawing.SystemColors.Highlight
        Me.BuyPriceListDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BuyPriceListDataGrid.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BuyPriceListDataGrid.ShowEmptyMessage = False
        Me.BuyPriceListDataGrid.Size = New System.Drawing.Size(854, 462)
        Me.BuyPriceListDataGrid.TabIndex = 3
        Me.BuyPriceListDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BuyPriceListDataGrid.TreeLineColor = System.Drawing.Color.Empty
        Me.BuyPriceListDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'UiTabPageGeneral
        '
        Me.UiTabPageGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiTabPageGeneral.Location = New System.Drawing.Point(1, 24)
        Me.UiTabPageGeneral.Name = "UiTabPageGeneral"
        Me.UiTabPageGeneral.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPageGeneral.Size = New System.Drawing.Size(808, 541)
        Me.UiTabPageGeneral.TabIndex = 0
        Me.UiTabPageGeneral.Text = "General"
        '
        'UiGroupBoxPricesList
        '
        Me.UiGroupBoxPricesList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBoxPricesList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiGroupBoxPricesList.Location = New System.Drawing.Point(5, 5)
        Me.UiGroupBoxPricesList.Name = "UiGroupBoxPricesList"
        Me.UiGroupBoxPricesList.Padding = New System.Windows.Forms.Padding(10, 20, 10, 50)
        Me.UiGroupBoxPricesList.Size = New System.Drawing.Size(798, 531)
        Me.UiGroupBoxPricesList.TabIndex = 0
        Me.UiGroupBoxPricesList.Text = "General Price List"
        '
        'CommandSubmit
        '
        Me.CommandSubmit.Image = CType(resources.GetObject("CommandSubmit.Image"), System.Drawing.Image)
        Me.CommandSubmit.Key = "CommandSubmit"
        Me.CommandSubmit.Name = "CommandSubmit"
        Me.CommandSubmit.Text = " Submit"
        '
        'CommandExit
        '
        Me.CommandExit.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.CommandExit.Image = CType(resources.GetObject("CommandExit.Image"), System.Drawing.Image)
        Me.CommandExit.Key = COMMAND_Exit
        Me.CommandExit.Name = COMMAND_Exit
        Me.CommandExit.Text = " Exit"
        '
        'CommandExit1
        '
        Me.CommandExit1.Key = COMMAND_Exit
        Me.CommandExit1.Name = "CommandExit1"
        '
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar2
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.ContactCommandBar, Me.CollapseExpandCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose, Me.CommandViewGroupBy, Me.CommandBlank, Me.CommandPrintGrid, Me.CommandRefresh, Me.CommandSaveAndClose, Me.CommandExpand, Me.CommandCollapse, Me.CommandDeliveryOptions})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("29bb087d-9382-4643-959a-5c5bd3b3a78f")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar2
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        '
        'BottomRebar2
        '
        Me.BottomRebar2.CommandManager = Me.MainCommandManager
        Me.BottomRebar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar2.Location = New System.Drawing.Point(0, 600)
        Me.BottomRebar2.Name = "BottomRebar2"
        Me.BottomRebar2.Size = New System.Drawing.Size(832, 0)
        Me.BottomRebar2.TabIndex = 0
        '
        'ContactCommandBar
        '
        Me.ContactCommandBar.CommandManager = Me.MainCommandManager
        Me.ContactCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandClose1, Me.Separator2, Me.CommandPrintGrid1, Me.Separator3, Me.CommandDeliveryOptions1})
        Me.ContactCommandBar.Key = "ContactBar"
        Me.ContactCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.ContactCommandBar.Name = "ContactCommandBar"
        Me.ContactCommandBar.RowIndex = 0
        Me.ContactCommandBar.Size = New System.Drawing.Size(334, 26)
        Me.ContactCommandBar.TabIndex = 0
        Me.ContactCommandBar.Text = "ContactBar"
        '
        'CommandSaveAndClose1
        '
        Me.CommandSaveAndClose1.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
        Me.CommandSaveAndClose1.ToolTipText = "Save And Close Window"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        '
        'Separator2
        '
        Me.Separator2.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator2.Key = "Separator"
        Me.Separator2.Name = "Separator2"
        '
        'CommandPrintGrid1
        '
        Me.CommandPrintGrid1.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid1.Name = "CommandPrintGrid1"
        '
        'Separator3
        '
        Me.Separator3.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator3.Key = "Separator"
        Me.Separator3.Name = "Separator3"
        '
        'CommandDeliveryOptions1
        '
        Me.CommandDeliveryOptions1.Key = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions1.Name = "CommandDeliveryOptions1"
        Me.CommandDeliveryOptions1.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.CommandDeliveryOptions1.Text = "Delivery &Options"
        Me.CommandDeliveryOptions1.ToolTipText = "Set Delivery Method And Settings"
        '
        'CollapseExpandCommandBar
        '
        Me.CollapseExpandCommandBar.CommandManager = Me.MainCommandManager
        Me.CollapseExpandCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandExpand1, Me.CommandCollapse1, Me.CommandViewGroupBy2})
        Me.CollapseExpandCommandBar.Key = "CollapseExpandBar"
        Me.CollapseExpandCommandBar.Location = New System.Drawing.Point(334, 0)
        Me.CollapseExpandCommandBar.Name = "CollapseExpandCommandBar"
        Me.CollapseExpandCommandBar.RowIndex = 0
        Me.CollapseExpandCommandBar.Size = New System.Drawing.Size(123, 26)
        Me.CollapseExpandCommandBar.TabIndex = 1
        Me.CollapseExpandCommandBar.Text = "CollapseExpandBar"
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
        '
        'CommandSave
        '
        Me.CommandSave.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = COMMAND_Save
        Me.CommandSave.Name = COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSave.Text = "&Save"
        Me.CommandSave.ToolTipText = "Save Contact"
        Me.CommandSave.Visible = Janus.Windows.UI.InheritableBoolean.False
        '
        'CommandClose
        '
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
        'CommandBlank
        '
        Me.CommandBlank.CommandType = Janus.Windows.UI.CommandBars.CommandType.Static
        Me.CommandBlank.Key = "CommandBlank"
        Me.CommandBlank.Name = "CommandBlank"
        '
        'CommandPrintGrid
        '
        Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
        Me.CommandPrintGrid.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid.Name = COMMAND_PrintGrid
        Me.CommandPrintGrid.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandPrintGrid.Text = "&Print"
        Me.CommandPrintGrid.ToolTipText = "Print Table"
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
        Me.CommandSaveAndClose.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSaveAndClose.Text = "&Save and Close"
        Me.CommandSaveAndClose.ToolTipText = "Save And Close Window"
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
        Me.CommandDeliveryOptions.Text = "&Delivery &Options"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 26)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 574)
        Me.LeftRebar1.TabIndex = 0
        '
        'RightRebar2
        '
        Me.RightRebar2.CommandManager = Me.MainCommandManager
        Me.RightRebar2.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar2.Location = New System.Drawing.Point(832, 26)
        Me.RightRebar2.Name = "RightRebar2"
        Me.RightRebar2.Size = New System.Drawing.Size(0, 574)
        Me.RightRebar2.TabIndex = 0
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.ContactCommandBar, Me.CollapseExpandCommandBar})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.ContactCommandBar)
        Me.TopRebar1.Controls.Add(Me.CollapseExpandCommandBar)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(888, 26)
        Me.TopRebar1.TabIndex = 4
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.ContentPanel1)
        Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 26)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(888, 606)
        Me.MainPanel.TabIndex = 7
        '
        'ContentPanel1
        '
        Me.ContentPanel1.Controls.Add(Me.UiTabManagerDefinition)
        Me.ContentPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel1.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel1.Name = "ContentPanel1"
        Me.ContentPanel1.Size = New System.Drawing.Size(888, 583)
        Me.ContentPanel1.TabIndex = 13
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(888, 1)
        Me.MainErrorSplitter.TabIndex = 12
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
        Me.MainErrorBox.Size = New System.Drawing.Size(888, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 11
        Me.MainErrorBox.VisibilityTimerDelay = 100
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
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar1.TabIndex = 0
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
        'CrmPane
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.FirstFocusControl = Me.NameEditBox
        Me.Name = "CrmPane"
        Me.PaneErrorBox = Me.MainErrorBox
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(888, 632)
        Me.Title = "Add/Edit Contact"
        CType(Me.UiTabManagerDefinition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabManagerDefinition.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.PanelGeneralData.ResumeLayout(False)
        Me.ShippAndBillDataPanel.ResumeLayout(False)
        CType(Me.ShippingAddressGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ShippingAddressGroupBox.ResumeLayout(False)
        CType(Me.BillingAddressGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BillingAddressGroupBox.ResumeLayout(False)
        CType(Me.GeneralDataGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeneralDataGroupBox.ResumeLayout(False)
        Me.UiTabPageDetails.ResumeLayout(False)
        Me.PanelOwnerRelatedWarehouses.ResumeLayout(False)
        CType(Me.AliasesGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AliasesGroupBox.ResumeLayout(False)
        CType(Me.DataGridAliase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroupBox.ResumeLayout(False)
        Me.PriceListTabPage.ResumeLayout(False)
        CType(Me.SellBuyUiTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SellBuyUiTab.ResumeLayout(False)
        Me.SellTabPage.ResumeLayout(False)
        Me.PriceListPanel.ResumeLayout(False)
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        CType(Me.SellPriceListDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BuyTabPage.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        CType(Me.BuyPriceListDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBoxPricesList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel1.ResumeLayout(False)
        CType(Me.TopRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
